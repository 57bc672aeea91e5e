' Lets the user set a score adjustment factor for each pilot and choose which active sequences the
' adjustment applies to, then prints both lists as a report. Load fills two ListViews from values
' read with GetX. Each confirmed factor edit is written back with PutX straight away, while
' sequence check states are written only by SaveSeqSettings, which then calls SaveCtxFile.
' IsUpdated records any change and drives both the save menu texts and the save prompt on closing.
' Two timers steady the sequence list: one blocks its events for a second after loading, the other
' merges bursts of check and selection events into one pass.
Imports Project1.Module_Functions
Imports Project1.Module_CtfToCtx
Imports Project1.Module_Variables
Imports Project1.Module_Messages
Imports System.Drawing.Printing

Public Class Frm_ScoreAdjustment

    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Lstv_hmax is the taller of the two list heights worked out in Load and caps how far the form
    ''' may grow; RestartHere (0 fresh, 1 pilot rows, 2 sequence rows), MaxLines and Pline keep the
    ''' print position between pages; IsUpdated marks unsaved changes; NotNow holds off the
    ''' sequence-list handler just after loading.
    ''' </summary>
    Friend Fk1Pos, LineSelected, Lstv_hmax As Integer, RestartHere, MaxLines, Pline As Integer, IsUpdated, NotNow As Boolean


    ''' <summary>
    ''' Fills both lists and sizes the form; the order matters because the row counts feed the
    ''' height sums and the saved sort columns are applied only after the rows exist.
    ''' </summary>
    Private Sub Frm_PilotScoreAdjustment_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' To allow selection of nominated Sequence(s) which have '~dkg' commands to be adjusted also ...

        Dim TopSteps, I, pp, PP2, SEQlast As Integer, Holdstring As String
        Dim LVitem As ListViewItem

        LocateForm(Me, Xloc, 70, Yloc, 35)


        ' ****************************************************************
        ' ** Do these for every screen removal/redraw & memory release

        LoadCtxFile()

        ' Each pass removes item 0; the upper bound is taken once when the loop starts, so Count
        ' passes empty the list however many rows it held.
        If LstV_PilotFactors.Items.Count > 0 Then
            For I = 0 To LstV_PilotFactors.Items.Count - 1
                LstV_PilotFactors.Items(0).Remove()
            Next I
        End If

        If LstV_Sequences.Items.Count > 0 Then
            For I = 0 To LstV_Sequences.Items.Count - 1
                LstV_Sequences.Items(0).Remove()
            Next I
        End If


        ' With no pilots there is nothing to adjust, so the form reports this and closes before
        ' any list is built.
        If PilotCount = 0 Then
            Msg_Text = "Oi!..."
            Msg_Text &= "¦There are no Pilots registered yet, so this item can't be used!"
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            ShowMessage(Me)
            Me.Close()
            Exit Sub
        End If

        '**************************************
        '** Add the Pilot details to each entry
        ' to the Pilots ListView
        LstV_PilotFactors.BeginUpdate()
        For pp = 1 To PilotCount
            ' For pp = 7 the key prefix is "pilot007_", so the lookups read pilot007_active,
            ' pilot007_lev1 and so on; only pilots whose active value is "A" are listed.
            Holdstring = "pilot" & CStr(pp).PadLeft(3, "0"c) & "_"
            If GetX(Holdstring & "active") = "A" Then
                LVitem = LstV_PilotFactors.Items.Add(CStr(pp).PadLeft(3, "0"c))
                LVitem.SubItems.Add(GetX(Holdstring & "lev1"))
                LVitem.SubItems.Add(GetX(Holdstring & "name1") & " " & GetX(Holdstring & "name2"))
                LVitem.SubItems.Add(GetX(Holdstring & "nat"))
                Dim AdjOut As String = GetX(Holdstring & "perfadj")
                ' A blank factor is treated as "1" & Dc & "000", which the next line shows as "-",
                ' so no-change rows look alike whether stored blank or as one.
                If Trim(AdjOut) = "" Then AdjOut = "1" & Dc & "000"
                ' Otherwise any point is replaced by Dc when Dc is not a point, so a stored 0.850
                ' is shown as "0" & Dc & "850".
                If AdjOut = "1" & Dc & "000" Then AdjOut = "-" Else If AdjOut.Contains(".") And Dc <> "." Then AdjOut = AdjOut.Replace(".", Dc)
                LVitem.SubItems.Add(AdjOut)
                LVitem.SubItems.Add(MakeFactorText(AdjOut))
                ' Rows with a factor other than 1 are drawn dark red; "-" is not numeric and gets
                ' dark blue, the same colour used for unchanged rows after an edit.
                If IsNumeric(AdjOut) Then
                    If CDbl(AdjOut) <> 1 Then LVitem.ForeColor = Color.DarkRed
                Else
                    LVitem.ForeColor = Color.DarkBlue
                End If
            End If
        Next pp
        LstV_PilotFactors.EndUpdate()

        SeqData()
        '***************************************
        '** Add the Sequence details to each entry
        ' to the Sequences ListView
        LstV_Sequences.BeginUpdate()
        ' Columns 1 to UBound of SeqDesc are scanned, index 0 being skipped; row 1 must read
        ' "Active", row 2 gives the level (first three characters), row 0 the title and row 14 the
        ' check state.
        For PP2 = 1 To UBound(SeqDesc, 2)
            If SeqDesc(1, PP2) = "Active" Then
                ' The two-digit text, e.g. "05", is later used by SaveSeqSettings to build the key
                ' seq05_scoreadj.
                LVitem = LstV_Sequences.Items.Add(Format(PP2, "00"))
                LVitem.SubItems.Add(Strings.Left(SeqDesc(2, PP2), 3))
                LVitem.SubItems.Add(SeqDesc(0, PP2))
                Dim SeqSetting As String = SeqDesc(14, PP2)
                Select Case SeqSetting
                    Case "Y"
                        ' Setting Checked here raises ItemChecked, which can start
                        ' Timer_CheckedChange while loading; the Stop further down cancels that.
                        LVitem.Checked = True
                        LVitem.ForeColor = Color.DarkRed
                    Case Else
                        LVitem.Checked = False
                End Select
            End If
        Next PP2
        LstV_Sequences.EndUpdate()


        '** Finally set up the form height as required
        TopSteps = 15 + (pp - 1) * 17
        If TopSteps > My.Computer.Screen.Bounds.Height - 25 Then TopSteps = My.Computer.Screen.Bounds.Height - 25
        SEQlast = 15 + UBound(SeqDesc, 2) * 17
        If SEQlast > My.Computer.Screen.Bounds.Height - 25 Then SEQlast = My.Computer.Screen.Bounds.Height - 25
        ' The taller list wins so both lists fit; MaximumSize then allows 280 more for the
        ' surrounding panels, e.g. 355 gives a maximum height of 635.
        If SEQlast > TopSteps Then
            Lstv_hmax = SEQlast
        Else
            Lstv_hmax = TopSteps
        End If
        Me.MaximumSize = New Size(782, Lstv_hmax + 280)

        ' A form already taller than the screen is clipped and moved near the top; otherwise it
        ' opens at the full height just allowed.
        If Me.Height > My.Computer.Screen.Bounds.Height - 25 Then
            Me.Height = My.Computer.Screen.Bounds.Height - 25
            Me.Location = New Point(Me.Location.X, 10)
        Else
            Me.Height = Lstv_hmax + 280
        End If

        ' Timer_CheckedChange is stopped so check changes made while loading are not taken as user
        ' edits, and NotNow (set below) keeps the sequence handler idle until Timer_NotNowChange
        ' ticks once, 1000 ms later.
        Timer_CheckedChange.Interval = 150
        Timer_CheckedChange.Stop()
        Timer_NotNowChange.Interval = 1000
        Timer_NotNowChange.Start()

        ' Flags are read before sorting because both sorts take their column from it.
        GetxFlags()
        DoFlagSettings()

        SortSequences()
        SortPilots()

        Btn_EditFactor.Enabled = False
        Txt_Factor.Text = ""
        Txt_Factor.Enabled = False
        Btn_ConfirmChange.Enabled = False
        NotNow = True
        IsUpdated = False

        Exit Sub

    End Sub

    Private Sub DoFlagSettings()
        SetTheHeaderStripColours(Me)
    End Sub


    ''' <summary>
    ''' Keeps the lists, footer and main panel tracking the form height; e.g. a height of 635 gives
    ''' lists of 370, the footer at y 563 and a main panel of 550. Heights above Lstv_hmax + 280 are
    ''' ignored.
    ''' </summary>
    Private Sub Frm_ScoreAdjustmentHeightChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged

        If Me.Height > (Lstv_hmax + 280) Then Exit Sub
        LstV_PilotFactors.Height = Me.Height - 265
        LstV_Sequences.Height = LstV_PilotFactors.Height
        Pan_Footer.Location = New System.Drawing.Point(5, Me.Size.Height - 72)
        Pan_Footer.BringToFront()
        Pan_Main.Height = Me.Size.Height - 85

    End Sub

    Private Sub Timer_NotNow_Tick(sender As Object, e As EventArgs) Handles Timer_NotNowChange.Tick

        ' Stopping here makes the timer fire once, so NotNow is cleared once per load.
        NotNow = False
        Timer_NotNowChange.Stop()

    End Sub

    ''' <summary>
    ''' Handles both ItemChecked and SelectedIndexChanged; while the timer runs further events are
    ''' dropped, so a click that raises both leads to a single pass 150 ms later.
    ''' </summary>
    Private Sub LstV_Sequences_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LstV_Sequences.ItemChecked, LstV_Sequences.SelectedIndexChanged

        ' *************************************************
        ' * This routine will only fire (or act) after the interval check timer has run out....
        ' *

        If Timer_CheckedChange.Enabled Or NotNow Then Exit Sub
        Timer_CheckedChange.Start()

        Exit Sub

    End Sub

    ''' <summary>
    ''' Toggles the check of each selected sequence row and deselects it, so a click anywhere on a
    ''' row flips its state, then recolours every row to match its check: dark red for included,
    ''' dark blue for excluded.
    ''' </summary>
    Private Sub Timer_CheckedChange_Tick(sender As Object, e As EventArgs) Handles Timer_CheckedChange.Tick

        ' *************************************************
        ' * CHECK the state of the CheckBoxes ...
        ' *************************************************

        Dim intj As Integer

        Timer_CheckedChange.Stop()

        ' *** Possibilities are ...
        '     Box is checked,  and pos'n is selected. (If selected ....)
        '     Box is checked,  and pos'n is not selected.
        '     Box is unchecked,  but pos'n was still selected.
        ' Finally set the LVitem flag ....
        For intj = 0 To LstV_Sequences.Items.Count - 1
            If LstV_Sequences.Items(intj).Selected = True Then
                If LstV_Sequences.Items(intj).Checked = True Then
                    ' Changing Checked raises ItemChecked again, which restarts the stopped timer;
                    ' that next pass finds no selected rows and only recolours.
                    LstV_Sequences.Items(intj).Checked = False
                    LstV_Sequences.Items(intj).ForeColor = Color.DarkBlue
                Else
                    LstV_Sequences.Items(intj).Checked = True
                    LstV_Sequences.Items(intj).ForeColor = Color.DarkRed
                End If
                LstV_Sequences.Items(intj).Selected = False
            Else
                If LstV_Sequences.Items(intj).Checked = True Then
                    LstV_Sequences.Items(intj).ForeColor = Color.DarkRed
                Else
                    LstV_Sequences.Items(intj).ForeColor = Color.DarkBlue
                End If
            End If
        Next intj

        ' Any pass counts as a change, even one that only recoloured.
        IsUpdated = True


        Exit Sub

    End Sub


    ''' <summary>
    ''' Fills the factor box with the current factor of the selected pilots so it can be edited, and
    ''' enables the confirm button.
    ''' </summary>
    Private Sub Btn_EditFactor_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles Btn_EditFactor.Click

        ' ** Make it ALL blank so sender can work it out for itslf ....
        Dim factor As String = ""
        ' OK stays True unless the selected pilots carry different factors.
        OK = True

        ' *** Possibilities are ...
        '     No checkboxes in the list are checked,  so nothing can happen.
        '     One is checked.
        '     Many checked (all to be given the same factor)

        If LstV_PilotFactors.SelectedItems.Count = 1 Then
            ' ** restrict factor to 'this'
            Dim idx As Integer
            Dim SLVITC As ListView.SelectedListViewItemCollection
            SLVITC = LstV_PilotFactors.SelectedItems
            idx = SLVITC(0).Index
            ' Column 4 holds the factor text, "-" or a number such as 0.850.
            factor = LstV_PilotFactors.Items(idx).SubItems(4).Text
        Else
            ' *** More than one selected ....
            ' ** Check ALL Items in the list to see what the first selected found is,
            ' then ALL other selected items MUST be THE SAME before editing can proceed.
            Dim iux As Integer
            ' With several rows selected, the first selected non-empty factor becomes the
            ' reference; the first one that differs sets OK False and ends the scan. With none
            ' selected, factor stays "".
            For iux = 0 To LstV_PilotFactors.Items.Count - 1
                If LstV_PilotFactors.Items(iux).Selected = True And LstV_PilotFactors.Items(iux).SubItems(4).Text > "" Then
                    If factor = "" Then factor = LstV_PilotFactors.Items(iux).SubItems(4).Text
                    If factor > "" And OK = True Then
                        If LstV_PilotFactors.Items(iux).SubItems(4).Text <> factor Then OK = False : Exit For
                    End If
                End If
            Next iux
            ' Mixed factors start the box at "1" & Dc & "000" shown in red, so confirming applies
            ' that value to all selected pilots.
            If Not OK Then factor = "1" & Dc & "000" : Txt_Factor.ForeColor = Color.Red
        End If

        ' The "-" shown for no change is turned back into a number for editing.
        If factor = "-" Then factor = "1" & Dc & "000"

        Btn_ConfirmChange.Enabled = True
        Txt_Factor.Enabled = True
        Txt_Factor.Text = factor
        Txt_Factor.Select()
        ' The caret goes to the end with nothing selected, so typing appends to the value.
        Txt_Factor.SelectionStart = Len(factor)
        Txt_Factor.SelectionLength = 0
        Txt_Factor.Focus()
        Exit Sub

    End Sub

    ''' <summary>
    ''' Validates the factor box and writes it to every selected pilot, both as the stored
    ''' pilotNNN_perfadj value and in the row on screen. It is also called from the save and close
    ''' paths; there an empty box becomes 1, so any pilot still selected is set to "-".
    ''' </summary>
    Private Sub Btn_Update_Click(sender As Object, e As EventArgs) Handles Btn_ConfirmChange.Click

        ' *** Possibilities are ...
        ' Either, one user selected pilot to have the factor replaced,
        ' Or, one or more users selected to have the factor applied.

        ' ***********************************************************
        ' Any factor entered MUST be in the range 0.500 (0.5) --> 1.500
        ' If NOT then nak the change entirely.
        ' So, 
        '     Test if its valid (OK - ie not an XOR !)
        '     Test if its in the valid range ... Reset Ok & exit if not ....
        ' ***********************************************************
        OK = True
        ' An empty box counts as factor 1, written with the local decimal separator.
        If Txt_Factor.Text = "" Then Txt_Factor.Text = "1" & Dc & "000"
        If Not IsNumeric(Txt_Factor.Text) Then
            OK = False
        Else
            ' Exactly 1 skips the range test and is normalised to the no-change text.
            If CDbl(Txt_Factor.Text) = 1 Then
                Txt_Factor.Text = "1" & Dc & "000"
            Else
                Dim vvv As Double
                ' The range test uses the value after RoundNmbr with 2; e.g. 1.2 passes, while 0.4
                ' or 1.6 set OK False.
                vvv = CDbl(RoundNmbr(Txt_Factor.Text, 2))
                If vvv < 0.5 Or vvv > 1.5 Then OK = False
            End If
        End If

        ' On failure nothing is written, the box is reset to the no-change text and the selection
        ' is kept so the user can retry.
        If Not OK Then
            Msg_Text = "Invalid factor ..."
            Msg_Text &= "¦The adjustment factor must be between 0.50 and 1.50"
            Msg_Text &= "¦Please try again."
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            ShowMessage(Me)
            Txt_Factor.Text = "1" & Dc & "000"
            Exit Sub
        End If

        Dim fac, Holdstring, fcm As String
        Dim ik As Integer
        fac = Txt_Factor.Text
        ' A value typed with no leading digit, such as Dc & "75", gets a "0" in front, giving "0"
        ' & Dc & "75" before formatting.
        If fac.StartsWith(Dc) Then fac = fac.Insert(0, "0")
        Try
            ' Formatted with Df3 and then compared with "1" & Dc & "000", so any input equal to 1
            ' is stored as "-".
            fac = Format(CDbl(fac), Df3)
        Catch ex As Exception
            ' ******* Should never happen ...
            Msg_Text = "Invalid factor ..."
            Msg_Text &= "¦The adjustment factor must be between 0.500 and 1.500"
            Msg_Text &= "¦Please try again."
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            ShowMessage(Me)
            Txt_Factor.Text = "1" & Dc & "000"
            Exit Sub
        End Try

        If fac = "1" & Dc & "000" Then fac = "-"

        For ik = 0 To LstV_PilotFactors.Items.Count - 1
            If LstV_PilotFactors.Items(ik).Selected = True Then
                ' The row text is the three-digit pilot number, so "007" writes key
                ' pilot007_perfadj.
                fcm = LstV_PilotFactors.Items(ik).Text
                Holdstring = "pilot" & fcm & "_perfadj"
                PutX(Holdstring, fac)
                ' **** What is in the ListView needs to be 'fixed' ....
                LstV_PilotFactors.Items(ik).SubItems(4).Text = fac
                LstV_PilotFactors.Items(ik).SubItems(5).Text = MakeFactorText(fac)
                ' Dark blue first, then dark red if the factor is numeric and not 1; "-" stays
                ' blue.
                LstV_PilotFactors.Items(ik).ForeColor = Color.DarkBlue
                If IsNumeric(fac) Then If CDbl(fac) <> 1 Then LstV_PilotFactors.Items(ik).ForeColor = Color.DarkRed
                IsUpdated = True
            End If
        Next ik

        ' Resetting the controls and clearing all selections ends the edit.
        Btn_EditFactor.Enabled = False
        Btn_ConfirmChange.Enabled = False
        Txt_Factor.ForeColor = Color.Black
        Txt_Factor.Text = ""
        Txt_Factor.Enabled = False
        ClearAllSelections()

        Exit Sub

    End Sub

    ''' <summary>
    ''' Turns a factor into the Result column text: "-" (even with trailing spaces) or 1 give "No
    ''' change", 0.85 gives "Minus 15.0%" and 1.25 gives "Plus 25.0%". Other non-numeric text makes
    ''' CDbl throw.
    ''' </summary>
    Private Function MakeFactorText(ByRef txt As String)

        If Trim(txt) = "-" Then Return "No change"
        Select Case CDbl(txt)
            Case 1
                Return "No change"
            Case Is < 1
                Return "Minus " & Format((1 - CDbl(txt)) * 100, "0.0") & "%"
            Case Else
                Return "Plus " & Format((CDbl(txt) - 1) * 100, "0.0") & "%"
        End Select
    End Function

    ''' <summary>
    ''' KeyDown on the box: Enter confirms as the button would, and Handled stops the key going
    ''' further.
    ''' </summary>
    Private Sub Txt_Factor_Enter(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_Factor.KeyDown

        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Btn_Update_Click(sender, e)
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' A double-click opens the edit straight away for the rows just selected.
    ''' </summary>
    Private Sub LstV_PilotFactors_DoubleClick(sender As Object, e As EventArgs) Handles LstV_PilotFactors.DoubleClick

        Btn_EditFactor.Enabled = False
        Btn_EditFactor_Click(sender, e)

    End Sub

    Private Sub LstV_PilotFactors_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LstV_PilotFactors.SelectedIndexChanged

        GetReadyToEdit()

    End Sub

    ''' <summary>
    ''' Any selection change clears the box and enables Edit only when at least one pilot is
    ''' selected; the return value is always Nothing.
    ''' </summary>
    Private Function GetReadyToEdit() As Boolean

        ' *************************************************
        ' * Are there any boxes selected ?
        ' *************************************************

        Txt_Factor.Text = ""

        If LstV_PilotFactors.SelectedItems.Count > 0 Then
            Btn_EditFactor.Enabled = True
        Else
            Btn_EditFactor.Enabled = False
        End If

        Return Nothing

    End Function

    ''' <summary>
    ''' Runs on ItemSelectionChanged for each row selected or deselected, and enables Clear and Edit
    ''' without checking the count.
    ''' </summary>
    Private Sub LstV_SomeTableLineSelected() Handles LstV_PilotFactors.ItemSelectionChanged

        Btn_Clear.Enabled = True
        Btn_EditFactor.Enabled = True
        Exit Sub

    End Sub

    ''' <summary>
    ''' Drops every selection in both lists and returns the edit controls to their idle state;
    ''' stored factors are not touched.
    ''' </summary>
    Private Sub Btn_Clear_Click(sender As Object, e As EventArgs) Handles Btn_Clear.Click

        ClearAllSelections()
        Btn_EditFactor.Enabled = False
        Txt_Factor.ForeColor = Color.Black
        Btn_ConfirmChange.Enabled = False
        Txt_Factor.Text = ""
        Exit Sub

    End Sub

    ''' <summary>
    ''' Clears the selection in both lists one row at a time; the return value is always Nothing.
    ''' </summary>
    Private Function ClearAllSelections()

        Dim ix As Integer
        For ix = 0 To LstV_PilotFactors.Items.Count - 1
            LstV_PilotFactors.Items(ix).Selected = False
        Next ix

        For ix = 0 To LstV_Sequences.Items.Count - 1
            LstV_Sequences.Items(ix).Selected = False
        Next

        Return Nothing

    End Function

    ''' <summary>
    ''' Reads a sort column from position 85 of Flags, as the digit minus 1, into SortBy with
    ''' ascending order; it assigns no sorter.
    ''' </summary>
    Private Sub SortLevels()

        GetxFlags()

        SortAscend = True
        Try
            SortBy = Val(Mid(Flags, 85, 1)) - 1
        Catch ex As Exception
            SortBy = 0
        End Try

        Exit Sub

    End Sub

    ''' <summary>
    ''' Column 0, 1 or 2 stores "1", "2" or "3" at position 82 of Flags and saves it with PutxFlags,
    ''' so the choice persists; SortSequences then reads it back. Other columns leave the stored
    ''' digit and re-sort by the last choice.
    ''' </summary>
    Private Sub LstV_SequencesColumnClick(sender As Object, e As ColumnClickEventArgs) Handles LstV_Sequences.ColumnClick

        GetxFlags()
        LstV_Sequences.BeginUpdate()

        Select Case e.Column
            Case 0
                Mid(Flags, 82, 1) = "1"
            Case 1
                Mid(Flags, 82, 1) = "2"
            Case 2
                Mid(Flags, 82, 1) = "3"
        End Select

        PutxFlags()
        LstV_Sequences.EndUpdate()
        SortSequences()

        Exit Sub

    End Sub

    ''' <summary>
    ''' The stored digit minus 1 becomes SortBy, e.g. "3" gives 2, the title column. Assigning a new
    ''' sorter makes the ListView sort at once.
    ''' </summary>
    Private Sub SortSequences()

        ' ********************************************************
        ' * Sort LstV_Sequences
        ' * ALL sorts are alphanumeric 'strings'.
        ' ********************************************************

        GetxFlags()
        LstV_Sequences.BeginUpdate()

        SortAscend = True
        Try
            SortBy = Val(Mid(Flags, 82, 1)) - 1
        Catch ex As Exception
            SortBy = 0
        End Try

        LstV_Sequences.ListViewItemSorter = New LvSortCol_AllText()
        LstV_Sequences.EndUpdate()

        Exit Sub

    End Sub

    ''' <summary>
    ''' Same scheme for pilots at position 86 of Flags, for columns 0 to 4; clicks on column 5, the
    ''' result text, leave the stored choice unchanged.
    ''' </summary>
    Private Sub LstV_PilotFactorsColumnClick(sender As Object, e As ColumnClickEventArgs) Handles LstV_PilotFactors.ColumnClick

        GetxFlags()
        LstV_PilotFactors.BeginUpdate()

        Select Case e.Column
            Case 0
                Mid(Flags, 86, 1) = "1"
            Case 1
                Mid(Flags, 86, 1) = "2"
            Case 2
                Mid(Flags, 86, 1) = "3"
            Case 3
                Mid(Flags, 86, 1) = "4"
            Case 4
                Mid(Flags, 86, 1) = "5"
        End Select

        PutxFlags()
        LstV_PilotFactors.EndUpdate()
        SortPilots()

        Exit Sub

    End Sub

    ''' <summary>
    ''' e.g. a stored "5" gives SortBy 4, the factor column.
    ''' </summary>
    Private Sub SortPilots()

        GetxFlags()
        LstV_PilotFactors.BeginUpdate()

        SortAscend = True
        Try
            SortBy = Val(Mid(Flags, 86, 1)) - 1
        Catch ex As Exception
            SortBy = 0
        End Try

        LstV_PilotFactors.ListViewItemSorter = New LvSortCol_AllText()
        LstV_PilotFactors.EndUpdate()

        Exit Sub

    End Sub


    ''' <summary>
    ''' HandleKeyDownResponse maps the key to an action name; any other name does nothing.
    ''' </summary>
    Private Sub AnyTime_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        Select Case HandleKeyDownResponse(sender, e)

            Case "Preview"

                Output_Preview_Click(sender, e)

            Case "Print"

                Output_Print_Click(sender, e)

            Case "Dialog"

                ' The string "dialog" is passed as sender in place of the control.
                Output_Print_Click("dialog", e)

            Case "Help!"

                ShowHelpPage(Me.Name.ToString)

            Case Else
                Exit Sub

        End Select


    End Sub

    ''' <summary>
    ''' Rebuilt on every mouse move over the close button so the menu reflects IsUpdated; Save and
    ''' Exit stays enabled either way, only its text changes.
    ''' </summary>
    Private Sub ShowSaveList(sender As Object, e As MouseEventArgs) Handles Btn_CloseForm.MouseMove

        Select Case IsUpdated
            Case True
                Menu_SaveStay.Enabled = True
                Menu_DiscardExit.Enabled = True
                Menu_SaveStay.Text = "Save changes and Stay"
                Menu_SaveExit.Text = "Save changes and Exit"
                Menu_DiscardExit.Text = "Discard changes and Exit"
            Case Else
                Menu_SaveStay.Enabled = False
                Menu_DiscardExit.Enabled = False
                Menu_SaveStay.Text = "No changes made"
                Menu_SaveExit.Text = "Exit, nothing to Save"
                Menu_DiscardExit.Text = "No changes made"
        End Select


        ' The menu is shown once; the MouseLeave handler added here is removed in HideSaveList, so
        ' handlers do not pile up between showings.
        If Not SaveList.Visible Then
            SaveList.Show(Btn_CloseForm, 0, 0)
            AddHandler SaveList.MouseLeave, AddressOf HideSaveList
            Timer_DropList.Start()
        End If

        Exit Sub

    End Sub

    Private Sub HideSaveList(sender As Object, e As EventArgs)

        RemoveHandler SaveList.MouseLeave, AddressOf HideSaveList
        SaveList.Hide()
        Timer_DropList.Stop()

        Exit Sub

    End Sub

    ''' <summary>
    ''' Same show-once pattern for the output menu, without a timer.
    ''' </summary>
    Private Sub ShowOutputMenu(sender As Object, e As MouseEventArgs) Handles Btn_Output.MouseMove

        If Not OutputMenu.Visible Then
            OutputMenu.Show(Btn_Output, 0, 0)
            AddHandler OutputMenu.MouseLeave, AddressOf HideOutputMenu
        End If

        Exit Sub

    End Sub

    Private Sub HideOutputMenu(sender As Object, e As EventArgs)

        RemoveHandler OutputMenu.MouseLeave, AddressOf HideOutputMenu
        OutputMenu.Hide()

        Exit Sub

    End Sub

    ''' <summary>
    ''' Saves the sequence states and file, then applies the factor box; IsUpdated is cleared so
    ''' closing later does not prompt.
    ''' </summary>
    Private Sub Menu_SaveStay_Click(sender As Object, e As EventArgs) Handles Menu_SaveStay.Click

        SaveSeqSettings(sender, e)
        Btn_Update_Click(sender, e)
        IsUpdated = False
        Exit Sub

    End Sub

    ''' <summary>
    ''' Saves only when the item's string form matches the text ShowSaveList sets when IsUpdated is
    ''' True; either way the form closes.
    ''' </summary>
    Private Sub Menu_SaveExit_Click(sender As Object, e As EventArgs) Handles Menu_SaveExit.Click

        ' **** But only if a change is possible
        Select Case Menu_SaveExit.ToString
            Case "Save changes and Exit"
                SaveSeqSettings(sender, e)
                Btn_Update_Click(sender, e)
            Case Else
        End Select
        ' IsUpdated is cleared before Close so FormClosing does not ask a second time.
        IsUpdated = False
        Me.Close()
        Exit Sub

    End Sub

    Private Sub Menu_DiscardExit_Click(sender As Object, e As EventArgs) Handles Menu_DiscardExit.Click

        ' With changes pending the user is still asked, through SaveUpdatesYN, and can keep them.
        If IsUpdated Then
            If SaveUpdatesYN() Then
                SaveSeqSettings(sender, e)
                Btn_Update_Click(sender, e)
            End If
        End If
        IsUpdated = False
        Me.Close()

        Exit Sub

    End Sub

    ''' <summary>
    ''' Writes Y or N for every listed sequence under seqNN_scoreadj, NN being the row text, then
    ''' calls SaveCtxFile.
    ''' </summary>
    Private Sub SaveSeqSettings(sender As Object, e As EventArgs)

        ' *************************************************
        ' * Sequences checked flags have changed - save to .ctx file
        ' * NOTE - 'seqNN_scoreadj'
        ' *************************************************

        Dim ik As Integer
        Dim fcm As String

        OK = False
        For ik = 0 To LstV_Sequences.Items.Count - 1
            fcm = LstV_Sequences.Items(ik).Text
            Select Case LstV_Sequences.Items(ik).Checked
                Case True
                    PutX("seq" & fcm & "_scoreadj", "Y")
                Case Else
                    PutX("seq" & fcm & "_scoreadj", "N")
            End Select
        Next ik
        SaveCtxFile()
        ClearAllSelections()

    End Sub


    ''' <summary>
    ''' Runs on every close, including those from the menu items; those clear IsUpdated first, so
    ''' the prompt here appears only for other closes such as the title-bar button.
    ''' </summary>
    Private Sub Frm_ScoreAdjustment_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        If IsUpdated Then
            If SaveUpdatesYN() Then
                SaveSeqSettings(sender, e)
                Btn_Update_Click(sender, e)
            End If
        End If
        IsUpdated = False
        '*** Re-Load the score factors
        LoadCtxFile()

        Exit Sub

    End Sub

    Private Sub HelpSystem_Click(sender As Object, e As EventArgs) Handles Pbx_Help.Click

        ShowHelpPage(Me.Name.ToString)

    End Sub


    ' Banner details are in: Sub Page_Logo(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

    ' *** NOTE: Used for PREVIEW and to SET Yadd' in the template ....

    Private Sub PrintDocument1_Print(sender As Object, e As PrintPageEventArgs) Handles PrintDocument1.PrintPage

        ' Draws one page per call; RestartHere says where the previous page stopped, and the GoTo
        ' jumps straight back into the pilot (1) or sequence (2) row loop, where Pline still holds
        ' the next row. Sections run title block, pilot rows, sequence rows, then footer.
        Dim strg As String
        Dim x As Integer

        PrintBGthisline = False

        ' *** FIRST *****************************************
        ' ** PrintPage_TimeBanner(sender,e) ... then SET Gdrw/Ydrw as template
        ' ** Yadd is the used value now of Ydrw (from last line of this section)
        ' ******************************************
        ' *** This sets line/column positions and prints footer info. where needed,
        ' *** based on the Line/Col parity figures. Also sets Ydrw back to 50 !
        If Ptf Then Page_Logo(sender, e)

        Xadd = 0
        Yadd = 0

        ' On continuation pages only a continued note and the report name are drawn before the
        ' jump, and the column headings reappear at the label.
        If RestartHere > 0 Then
            PageContinued_From(e)
            Yadd += 32
            e.Graphics.DrawString(RepNameDef, FntArial_10B, Brushes.Black, PmrgL, PmrgT + Yadd)
            Yadd += 30
            If RestartHere = 1 Then GoTo Repeat1
            GoTo Repeat2
        Else
            ' ** 1) Report Title, Event & Club Names
            e.Graphics.DrawString(RepNameDef, FntArial_14B, Brushes.Black, PmrgL, PmrgT)
            Yadd += 24
            e.Graphics.DrawString(NameEvent & ", " & NameAirfield, FntArial_12R, Brushes.Black, PmrgL, PmrgT + Yadd)
            Yadd += 25
            e.Graphics.DrawString("Organising Club:", FntArial_08R, Brushes.Black, PmrgL, PmrgT + Yadd)
            e.Graphics.DrawString(NameClub, FntArial_08R, Brushes.Black, PmrgL + 120, PmrgT + Yadd)
            Yadd += 14
            e.Graphics.DrawString("Contest date:", FntArial_08R, Brushes.Black, PmrgL, PmrgT + Yadd)
            e.Graphics.DrawString(NameDateRange, FntArial_08R, Brushes.Black, PmrgL + 120, PmrgT + Yadd)
            ' ** 2) The Content Headers
            Yadd += 32
            e.Graphics.DrawString("Pilot factors", FntArial_10R, Brushes.Black, PmrgL, PmrgT + Yadd)
            Yadd += 25
        End If

        ' ** 3) The Column Headers
        MaxLines = LstV_PilotFactors.Items.Count
        Pline = 0
Repeat1:
        ' Without this guard, an empty list, or a page resumed after the last row, would make the
        ' Do loop read past the list and fail.
        If MaxLines > 0 And Pline < MaxLines Then
            e.Graphics.DrawString("Pilot", FntArial_07I, Brushes.Black, PmrgL + 16, PmrgT + Yadd)
            e.Graphics.DrawString("Level", FntArial_07I, Brushes.Black, PmrgL + 60, PmrgT + Yadd)
            e.Graphics.DrawString("Pilots name", FntArial_07I, Brushes.Black, PmrgL + 110, PmrgT + Yadd)
            e.Graphics.DrawString("Factor", FntArial_07I, Brushes.Black, PmrgL + 355, PmrgT + Yadd)
            e.Graphics.DrawString("Result", FntArial_07I, Brushes.Black, PmrgL + 435, PmrgT + Yadd)
            e.Graphics.DrawString("Team", FntArial_07I, Brushes.Black, PmrgL + 505, PmrgT + Yadd)
            Yadd += 18
            ' ** 4) The Lines - with page-end overrun testing ...
            PrintBGthisline = False
            ' Each row is 17 high; the background strip is drawn first so the text lands on top.
            Do
                ' BigLine (strip_T, strip_L, ystep, strip_W, lin_Hpt, lin_color)
                ' --> fourth value ('ystep') to repeat ONLY if 'PrintBGthisline' is TRUE (ie each second line 'orange')
                BackgroundStrips(e, PmrgL, PmrgT + Yadd, CInt(PrintMaxWidth - 160), 16)

                e.Graphics.DrawString(LstV_PilotFactors.Items(Pline).Text, FntArial_10R, Brushes.Black, PmrgL + 15, PmrgT + Yadd)
                e.Graphics.DrawString(LstV_PilotFactors.Items(Pline).SubItems(1).Text, FntArial_10R, Brushes.Black, PmrgL + 60, PmrgT + Yadd)
                e.Graphics.DrawString(LstV_PilotFactors.Items(Pline).SubItems(2).Text, FntArial_10R, Brushes.Black, PmrgL + 110, PmrgT + Yadd)
                ' **** This is numeric-right ....
                strg = LstV_PilotFactors.Items(Pline).SubItems(4).Text
                ' Padding the dash moves it left of the right edge that numbers end at;
                ' MakeFactorText trims it and still returns "No change".
                If strg = "-" Then strg = "-    "
                x = GetStringWide(FntArial_10R, strg)
                ' Drawing at 396 minus the measured width makes every factor end at PmrgL + 396;
                ' the result text ends at PmrgL + 491 the same way.
                e.Graphics.DrawString(strg, FntArial_10R, Brushes.Black, PmrgL + 396 - x, PmrgT + Yadd)
                Dim txr As String = MakeFactorText(strg)
                x = GetStringWide(FntArial_10R, txr)
                If txr = "No change" Then
                    e.Graphics.DrawString(txr, FntArial_10I, Brushes.DimGray, PmrgL + 491 - x, PmrgT + Yadd)
                Else
                    e.Graphics.DrawString(txr, FntArial_10R, Brushes.Black, PmrgL + 491 - x, PmrgT + Yadd)
                End If

                e.Graphics.DrawString(LstV_PilotFactors.Items(Pline).SubItems(3).Text, FntArial_10R, Brushes.Black, PmrgL + 505, PmrgT + Yadd)
                ' ****
                Yadd += 17
                ' Pline moves on before the page test, so a resumed page starts at the next
                ' unprinted row.
                Pline += 1

                ' Once the running position passes PrintMaxHeight less 20, the page is closed with
                ' a continued note and RestartHere records which list to resume.
                If (PmrgT + Yadd) > (PrintMaxHeight - 20) Then
                    Yadd += 32
                    PageContinued_On(e)
                    PageCount += 1
                    RestartHere = 1
                    e.HasMorePages = True

                    Exit Sub
                End If
            Loop Until Pline > MaxLines - 1
            '************** FIRST SET FINISHED
        End If

        '************ NOW - SECOND SET STARTS
        Yadd += 22
        ' The sequence section starts 22 below the last pilot row, on the same page.
        e.Graphics.DrawString("Sequences affected", FntArial_10R, Brushes.Black, PmrgL, PmrgT + Yadd)
        Yadd += 25
        MaxLines = LstV_Sequences.Items.Count
        Pline = 0
Repeat2:
        If MaxLines > 0 And Pline < MaxLines Then

            e.Graphics.DrawString("Seq", FntArial_07I, Brushes.Black, PmrgL + 16, PmrgT + Yadd)
            e.Graphics.DrawString("Level", FntArial_07I, Brushes.Black, PmrgL + 60, PmrgT + Yadd)
            e.Graphics.DrawString("Title", FntArial_07I, Brushes.Black, PmrgL + 110, PmrgT + Yadd)
            e.Graphics.DrawString("Status", FntArial_07I, Brushes.Black, PmrgL + 480, PmrgT + Yadd)
            Yadd += 18
            ' ** 4) The Lines - with page-end overrun testing ...
            PrintBGthisline = False
            Do
                ' BigLine (strip_T, strip_L, ystep, strip_W, lin_Hpt, lin_color)
                ' --> fourth value ('ystep') to repeat ONLY if 'PrintBGthisline' is TRUE (ie each second line 'grey')
                BackgroundStrips(e, PmrgL, PmrgT + Yadd, CInt(PrintMaxWidth - 160), 16)

                e.Graphics.DrawString(LstV_Sequences.Items(Pline).Text, FntArial_10R, Brushes.Black, PmrgL + 15, PmrgT + Yadd)
                e.Graphics.DrawString(LstV_Sequences.Items(Pline).SubItems(1).Text, FntArial_10R, Brushes.Black, PmrgL + 60, PmrgT + Yadd)
                strg = LstV_Sequences.Items(Pline).SubItems(2).Text
                x = GetStringWide(FntArial_10R, strg)
                e.Graphics.DrawString(strg, FntArial_10R, Brushes.Black, PmrgL + 110, PmrgT + Yadd)
                ' Checked rows print as Included, others as Excluded in grey italic.
                If LstV_Sequences.Items(Pline).Checked Then
                    strg = "Included"
                    e.Graphics.DrawString(strg, FntArial_10R, Brushes.Black, PmrgL + 480, PmrgT + Yadd)
                Else
                    strg = "Excluded"
                    e.Graphics.DrawString(strg, FntArial_10I, Brushes.DimGray, PmrgL + 480, PmrgT + Yadd)
                End If
                ' ****
                Yadd += 17
                Pline += 1

                If (PmrgT + Yadd) > (PrintMaxHeight - 20) Then
                    Yadd += 32
                    PageContinued_On(e)
                    PageCount += 1
                    RestartHere = 2
                    e.HasMorePages = True

                    Exit Sub
                End If
            Loop Until Pline > LstV_Sequences.Items.Count - 1

        End If

        ' The footer follows both lists.
        Yadd += 30

        FooterType = 1
        FooterOfst = 0
        ' * No calculations ... just a report layout 
        CalcType = ""
        FooterBuild("")
        FooterPrint(sender, e)

        ' ** Two more Preview/Print parameters
        PrintCopy += 1
        ' Each finished report counts one copy; while copies remain, page numbering and
        ' RestartHere are reset and another page is requested, so the whole report prints again
        ' from the title.
        If PrintCopy <= PrintCopies Then
            PageCount = 1
            RestartHere = 0
            e.HasMorePages = True
        Else
            e.HasMorePages = False
        End If

        Exit Sub

    End Sub

    ''' <summary>
    ''' Prints in portrait; the character at position 4 of Flags is passed to PrintTheJob.
    ''' </summary>
    Private Sub Output_Print_Click(sender As Object, e As EventArgs) Handles Output_Print.Click
        SetPortrait(PrintDocument1)
        OK = True
        GetxFlags()
        PrintTheJob(SkipDialog, PrintDocument1, PrintDialog1, Mid(Flags, 4, 1), False)
        Exit Sub
    End Sub

    ''' <summary>
    ''' Shows the document in the preview form; after it closes PreviewToPrint decides the next
    ''' step: "Default" prints with "Y" and True, "PrintDialog" prints with the settings from Pset
    ''' if OK is still True. Any exception goes to PreviewFail.
    ''' </summary>
    Private Sub Output_Preview_Click(sender As Object, e As EventArgs) Handles Output_Preview.Click

        SetPortrait(PrintDocument1)
        OK = True
        My.Forms.Frm_PreviewSheet.PrintPrevCtrl.Document = PrintDocument1
        Try
            My.Forms.Frm_PreviewSheet.ShowDialog()
            Select Case PreviewToPrint
                Case "Default"
                    PrintTheJob(SkipDialog, PrintDocument1, PrintDialog1, "Y", True)
                Case "PrintDialog"
                    If OK Then
                        PrintDocument1.PrinterSettings = Pset.PrinterSettings
                        PrintDocument1.Print()
                    End If
            End Select
        Catch ex As Exception
            PreviewFail(ex)
        End Try

        Exit Sub

    End Sub


    ''' <summary>
    ''' Runs before each print job: resets the page count and restart point and sets the report name
    ''' drawn on every page. SkipDialog is cleared here, so it skips the dialog for one job only.
    ''' </summary>
    Private Sub PrintDocument1_BeginPrint(sender As Object, e As PrintEventArgs) Handles PrintDocument1.BeginPrint

        ReleaseCapture()
        PageCount = 1
        RestartHere = 0    ' ** ie no 'continued' header required.
        RepNameDef = "Pilots and Sequences - Score Factors Report"

        If SkipDialog Then
            SkipDialog = False
            Exit Sub
        End If

        With PrintDialog1
            .AllowPrintToFile = False 'misses the network printers if false!
            .Document = PrintDocument1
            ' Cancelling the dialog cancels the whole job.
            If .ShowDialog() <> DialogResult.OK Then
                e.Cancel = True
            End If
        End With

    End Sub

    ''' <summary>
    ''' Calls StartTimer on the preview form once the job ends.
    ''' </summary>
    Private Sub PrintDocument1_EndPrint(sender As Object, e As PrintEventArgs) Handles PrintDocument1.EndPrint
        My.Forms.Frm_PreviewSheet.StartTimer()
        Exit Sub
    End Sub

End Class
