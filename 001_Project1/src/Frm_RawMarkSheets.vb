' Lists the pilots of one chosen sequence who have marks stored, lets the user tick some of them,
' and hands the ticked pilot numbers to Frm_PilotMarkSheet to batch print or preview their raw
' mark sheets. Load fills the sequence combo and applies the saved settings. Picking a sequence
' rebuilds the list. Ticks are checked on a short timer, which switches the output button on or
' off, and print or preview then gathers the ticks into PSelected and Pcnt. Most options live as
' single characters at fixed positions in the shared Flags string, so each change is wrapped in
' GetxFlags and PutxFlags.
Imports Project1.Module_Functions
Imports Project1.Module_Messages
Imports Project1.Module_Subs
Imports Project1.Module_Variables
Imports Project1.Module_CtfToCtx

Public Class Frm_RawMarkSheets

    ''' <summary>
    ''' Orders list rows by where their text first appears in FoSqn, scanning from index 1. For
    ''' example, with FoSqn(1)="007" and FoSqn(2)="003", row "003" gets 2 and row "007" gets 1, so
    ''' "003" sorts after "007". Text not found keeps position 0 and sorts ahead of every found row.
    ''' </summary>
    Class RegPilotSortFlyOrd
        Implements System.Collections.IComparer
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer _
          Implements System.Collections.IComparer.Compare
            Dim icRowA As ListViewItem = CType(x, ListViewItem)
            Dim icRowB As ListViewItem = CType(y, ListViewItem)
            ' Get the items to compare.
            Dim stA As String = icRowA.Text
            Dim stB As String = icRowB.Text
            Dim r As Integer
            Dim PA As Integer = 0
            Dim PB As Integer = 0
            ' Compare the items - - - - - - - - - - - - - - - - 
            For r = 1 To UBound(FoSqn, 1)
                If FoSqn(r) = stA Then
                    PA = r
                End If
                If FoSqn(r) = stB Then
                    PB = r
                End If
                ' Both positions are known, so the rest of the array need not be scanned.
                If PA > 0 And PB > 0 Then Exit For
            Next

            If PA > PB Then
                Return 1
            ElseIf PA < PB Then
                Return -1
            Else
                Return 0
            End If
        End Function
    End Class

    ''' <summary>
    ''' Olist is true while the mouse is over the output drop list, which keeps it open. SkipDialog
    ''' is passed to PrintDialogShow.
    ''' </summary>
    Friend MarksOK, SkipDialog, Olist As Boolean
    Friend InclWu As String
    Friend Slock As String
    Friend Figs As Integer
    ''' <summary>
    ''' NumSeqs is read after FillSeqGrpCombo to decide whether the form can stay open, and it gates
    ''' saving the combo choice on closing.
    ''' </summary>
    Friend MarkedP, NumSeqs As Integer
    ''' <summary>
    ''' Pcnt is the number of ticked pilots, set by GetSelectedPilots and used as the page count.
    ''' </summary>
    Friend OaKs, Pcnt As Integer
    Friend PilotNo As Integer
    Friend PilDat(1, 1), PilDat2(1, 1) As String

    Private Sub Frm_ProcMarkSheets_Load(ByVal sender As Object, ByVal e As System.EventArgs) _
      Handles MyBase.Load

        ' Xloc and Yloc are also written by the photo manager and locking buttons before their
        ' dialogs open.
        LocateForm(Me, Xloc, 70, Yloc, 35)
        RepNameDef = "Raw Marks Check-Sheet"
        ShowComboGroups = False

        Lab_AllSelected.Visible = False

        ' Removes row 0 until none remain, so every row goes whatever the count.
        While LstV_Pmark.Items.Count > 0
            LstV_Pmark.Items(0).Remove()
        End While
        My.Application.DoEvents()
        ' The form is shown before the combo is filled, so the user sees it while the sequences
        ' load.
        Me.Show()

        FillSeqGrpCombo(Me, ComboSeq, "", NumSeqs, False)

        ' With no sequences to choose from, the form closes. AnyTime_KeyDown already handles Me.KeyDown.
        If NumSeqs = 0 Then
            Me.Close()
        Else
            DoFlagSettings(sender, e)
            ' The drop-list timer polls the mouse every 250 ms while the output list is open.
            Timer_DropList.Interval = 250
        End If
    End Sub

    ''' <summary>
    ''' Makes the controls mirror the stored Flags string. It is run again after the settings dialog
    ''' and the flag, highlight and photo toggles, and after a list rebuild to put the sorter back.
    ''' </summary>
    Private Sub DoFlagSettings(ByVal sender As Object, ByVal e As System.EventArgs)

        '= = = = = = = = = = = = = = = = = = = = = = = = = = = =
        'These flags are used later in this form

        GetxFlags()

        ' Position 16 holds the pilot sort choice: blank or 1 for first name, 2 for surname, 3 for
        ' registration and 4 for number. Setting Checked does not raise CheckedChanged when the
        ' button is already checked, so the handler is also called directly to make sure the list
        ' gets its sorter.
        Select Case Mid(Flags, 16, 1)
            Case " ", "1"
                Opt_PsortFname.Checked = True
                Opt_PsortFname_CheckedChanged(sender, e)
            Case "2"
                Opt_PsortSname.Checked = True
                Opt_PsortSname_CheckedChanged(sender, e)
            Case "3"
                Opt_PsortAcReg.Checked = True
                Opt_PsortAcReg_CheckedChanged(sender, e)
            Case "4"
                Opt_PsortPnum.Checked = True
                Opt_PsortPnum_CheckedChanged(sender, e)
        End Select

        ' Setting each check box below raises its CheckedChanged handler, which writes the same
        ' character back to Flags.
        If Mid(Flags, 3, 1) = "B" Then
            Chk_BoxErrors.Checked = True
        Else
            Chk_BoxErrors.Checked = False
        End If

        If Mid(Flags, 27, 1) = "Y" Then
            ToolStrip_Photo.Text = "Pilot photos on - click to turn off"
            Menu_Photo.Text = "Pilot photos on - click to turn off"
            Menu_Photo.CheckState = CheckState.Checked
        Else
            ToolStrip_Photo.Text = "Pilot photos off - click to turn on"
            Menu_Photo.Text = "Pilot photos off - click to turn on"
            Menu_Photo.CheckState = CheckState.Unchecked
        End If

        If Mid(Flags, 30, 1) = "Y" Then
            Chk_Signature.Checked = True
        Else
            Chk_Signature.Checked = False
        End If

        If Mid(Flags, 43, 1) = "Y" Then
            Chk_PilotNumber.Checked = True
        Else
            Chk_PilotNumber.Checked = False
        End If

        If Mid(Flags, 45, 1) = "Y" Then
            Chk_FlyOrdNumber.Checked = True
        Else
            Chk_FlyOrdNumber.Checked = False
        End If

        ' Position 71 also sets the shared PrintBG flag, besides the captions.
        If Mid(Flags, 71, 1) = "Y" Then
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

        If Mid(Flags, 72, 1) = "Y" Then
            ToolStrip_Flags.Text = "Team flags on - click to turn off"
            Menu_Flags.Text = "Team flags on - click to turn off"
            Menu_Flags.CheckState = CheckState.Checked
        Else
            ToolStrip_Flags.Text = "Team flags off - click to turn on"
            Menu_Flags.Text = "Team flags off - click to turn on"
            Menu_Flags.CheckState = CheckState.Unchecked
        End If

        ' Position 87 picks how the sequence combo is ordered. Any character other than N or L
        ' falls to title order.
        Dim sortheader As String = Mid(Flags, 87, 1)
        Select Case sortheader
            Case "N"                   'Number sort
                Rad_Number.Checked = True

            Case "L"                   'Level sort
                Rad_Level.Checked = True

            Case Else                   'Title sort
                Rad_Title.Checked = True 'default
        End Select

        '
        '   Set up the colours, banner etc
        SetTheHeaderStripColours(Me)
        '
    End Sub

    Private Sub ComboSeq_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
      Handles ComboSeq.SelectedIndexChanged
        '
        '==============================================================================
        'First deal with the changes caused by switching between sequences
        If LstV_Pmark.Items.Count > 0 Then
            'If the list is already filled then first clear it
            For i = 0 To LstV_Pmark.Items.Count - 1
                LstV_Pmark.Items(0).Remove()
            Next
        End If
        '
        'Now add the Pilots for the new sequence
        SequenceNumber = Val(Mid(ComboSeq.SelectedItem.ToString, 4, 2))

        Lab_SeqStyle.Text = SeqTypeText(SequenceNumber)

        InclWu = GetSeqWuPStatus(CStr(SequenceNumber).PadLeft(2, Chr(48)))
        GetxFlags()
        ' Stores the current sequence at position 12 as one character, Chr(SequenceNumber + 31),
        ' so sequence 3 is stored as Chr(34).
        Mid(Flags, 12, 1) = Chr(SequenceNumber + 31)
        PutxFlags()
        '
        Dim AllCat As String = Mid(ComboSeq.SelectedItem.ToString, 8, 3)
        Dim DsL, PName As String, q As Integer
        Dim Xfig, Xspo As String
        Xfig = ""
        ' Without any "<marks_" text in DraratiaCtx there is nothing to list, so the user is told
        ' and the form closes.
        If InStr(DraratiaCtx, "<marks_") < 1 Then
            Msg_Text = "Wait a moment ..."
            Msg_Text &= "¦There are no Pilots marks stored yet,"
            Msg_Text &= "¦so this item can't be used!"
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            ShowMessage(Me)
            Me.Close()
            Exit Sub
        End If

        SetLockImage(Pbx_Lock)

        NumSeqs = 0
        Dim w, d, n As Integer, r As String, su As String
        w = 0 : d = 0 : n = 0

        AllCat = Mid(ComboSeq.SelectedItem.ToString, 8, 3)

        GetxSeqFO(w, SequenceNumber)

        ' A pilot has marks when DraratiaCtx contains this text plus "p" and the pilot number, e.g.
        ' "<marks_03p007".
        Dim SeqText As String = "<marks_" & CStr(SequenceNumber).PadLeft(2, Chr(48))

        LstV_Pmark.BeginUpdate()
        ' The sorter is removed while rows are added so the list is not re-sorted on each add. The
        ' later DoFlagSettings call puts it back.
        LstV_Pmark.ListViewItemSorter = Nothing

        ' Only pilots that are active ("A") and in the chosen category are considered.
        For w = 1 To PilotCount
            Dim PilText As String = "pilot" & CStr(w).PadLeft(3, Chr(48)) & "_"
            If GetX(PilText & "active") = "A" Then
                If GetX(PilText & "lev1") = AllCat Or GetX(PilText & "lev2") = AllCat Then
                    OK = True
                    r = ""
                    Dim sp As String = CStr(w)
                    ' The key is built like "disqual03_p007". A value whose first two characters
                    ' read below 50 adds " - Disq." to the name.
                    Xspo = GetX("disqual" & CStr(SequenceNumber).PadLeft(2, Chr(48)) & "_p" & CStr(w).PadLeft(3, Chr(48)))
                    If Xspo > "" Then
                        ' Val reads the first two characters, so "12" marks the pilot as
                        ' disqualified and "60" does not.
                        If Val(Strings.Left(Xspo, 2)) < 50 Then
                            r = " - Disq."
                        End If
                    Else ' remove 'cut' and 'OR/WU' pilots from the list
                        ' A pilot with no disqualification entry is looked up in FoSqn. A plain
                        ' entry equal to the pilot number ends the search. Otherwise an entry
                        ' above 700 is a warm-up marker and one from 501 to 700 is a cut marker,
                        ' each for the pilot number found by subtracting the offset. For example,
                        ' 705 marks pilot 5 " - Warm Up" and 507 marks pilot 7 " - Cut". The test
                        ' for 700 comes first because 705 is also above 500.
                        If UBound(FoSqn, 1) > 0 Then
                            For n = 1 To UBound(FoSqn, 1)
                                d = Val(FoSqn(n))
                                If w = d Then
                                    Exit For
                                Else
                                    If d > 700 Then
                                        d = d - 700
                                        If d = w Then r = " - Warm Up"
                                    ElseIf d > 500 Then
                                        d = d - 500
                                        If d = w Then r = " - Cut"
                                    End If
                                End If
                            Next
                        End If
                    End If
                    If OK Then
                        ' A row is added only when marks exist for this pilot in this sequence.
                        If InStr(DraratiaCtx, SeqText & "p" & CStr(w).PadLeft(3, Chr(48))) > 0 Then
                            Dim li As ListViewItem
                            li = LstV_Pmark.Items.Add _
                              (Format(w, "000"))
                            Dim pn As String = GetX(PilText & "name1") + " " + GetX(PilText & "name2") + r
                            li.SubItems.Add(pn)
                            li.SubItems.Add(GetX(PilText & "acreg"))
                            ' Dark red is the marker the tick handlers use to refuse ticks on cut
                            ' pilots.
                            If r = " - Cut" Then
                                li.ForeColor = Color.DarkRed
                            Else
                                li.ForeColor = Color.Black
                            End If
                            n += 1
                        End If
                    End If
                End If
            End If
        Next
        LstV_Pmark.EndUpdate()

        SetLockImage(Pbx_Lock)

        My.Application.DoEvents()

        ' After a rebuild, all ticks are cleared and the output button is turned off before any
        ' pilot is chosen.
        Btn_ClearAll_Click(sender, e)   'Reset the display to blank output and save !

        DoFlagSettings(sender, e)

        CheckForChecks()
    End Sub
    Private Sub AnyTime_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
              Handles Me.KeyDown
        ' A string sender of "dialog" makes Output_Print_Click take its print-dialog path.
        Select Case HandleKeyDownResponse(sender, e)
            Case "Preview"
                Output_Preview_Click(sender, e)
            Case "Dialog"
                Output_Print_Click("dialog", e)
            Case "Print"
                Output_Print_Click(sender, e)
            Case "Help!"
                ShowHelpPage(Me.Name.ToString)
        End Select
    End Sub

    ''' <summary>
    ''' The handler is removed before it is added so repeated mouse moves never attach it twice.
    ''' </summary>
    Private Sub ShowOutputList(sender As Object, e As MouseEventArgs) Handles Btn_Output.MouseMove
        If OutputList.Visible = False Then
            OutputList.Show(Btn_Output, 0, 0)
            RemoveHandler OutputList.MouseLeave, AddressOf HideOutputList
            AddHandler OutputList.MouseLeave, AddressOf HideOutputList
        End If
        Timer_DropList.Start()
    End Sub

    Private Sub HideOutputList(sender As Object, e As EventArgs)
        If Olist Then Exit Sub
        RemoveHandler OutputList.MouseLeave, AddressOf HideOutputList
        OutputList.Hide()
    End Sub

    Private Sub Timer_DropList_Tick(sender As Object, e As EventArgs) Handles Timer_DropList.Tick
        CheckMousePos()
        ' The timer keeps running while the list is open and the mouse is on it. Otherwise it
        ' stops and hides the list.
        If OutputList.Visible And Olist Then Exit Sub
        Timer_DropList.Stop()
        HideOutputList(sender, e)
    End Sub
    Private Sub CheckMousePos()
        If OutputList.Visible Then
            If OutputList.Bounds.Contains(MousePosition) Then
                Olist = True
            Else
                Olist = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clicking any of the three order buttons re-sorts the sequence combo.
    ''' </summary>
    Private Sub Rad_Level_CheckedChanged(sender As Object, e As EventArgs) Handles Rad_Title.Click, Rad_Number.Click, Rad_Level.Click
        SequenceComboSort(Me, ComboSeq, Rad_Number, Rad_Level, Rad_Title)
    End Sub


    Private Sub Chk_Signature_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
      Handles Chk_Signature.CheckedChanged

        GetxFlags()

        If Chk_Signature.Checked = True Then
            Mid(Flags, 30, 1) = "Y"
        Else
            Mid(Flags, 30, 1) = "N"
        End If

        PutxFlags()
    End Sub

    Private Sub ToolStripLogo_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles ToolStripLogo.Click, Menu_Logo.Click

        Frm_LogoControl.ShowDialog()
    End Sub

    Private Sub UserOptionsToolStripMenuItem_Click(ByVal sender As System.Object, _
      ByVal e As System.EventArgs) _
      Handles Menu_Defaults.Click, _
              UserOptionsToolStripMenuItem.Click

        Frm_UserSettings.ShowDialog()

        DoFlagSettings(sender, e)

    End Sub

    Private Sub Menu_Flags_Click(sender As Object, e As EventArgs) Handles Menu_Flags.Click, ToolStrip_Flags.Click
        NatFlag_OnOrOff()
        DoFlagSettings(sender, e)
    End Sub

    Private Sub Toolstrip_Highlight_Click(sender As Object, e As EventArgs) Handles Menu_Highlight.Click, Toolstrip_Highlight.Click
        Highlighter_Setting()
        DoFlagSettings(sender, e)
    End Sub

    Private Sub Menu_Photo_Click(sender As Object, e As EventArgs) Handles Menu_Photo.Click
        Photo_OnOrOff()
        DoFlagSettings(sender, e)
    End Sub

    Private Sub HelpSystemToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
      Handles Menu_Info.Click, HelpSystemToolStripMenuItem.Click

        ShowHelpPage(Me.Name.ToString)
    End Sub

    Private Sub PrintPageSizeAndMarginsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
      Handles ToolStrip_PageSize.Click, Menu_Margins.Click

        Frm_MainForm.PageSetUpForPrinting(e, New System.EventArgs)
    End Sub

    Private Sub Btn_LinkPhoto_Click(ByVal Sender As Object, ByVal e As System.EventArgs) _
      Handles ToolStrip_PhotoManager.Click, Menu_PhotoManager.Click

        Xloc = Location.X
        Yloc = Location.Y

        Frm_PhotoManager.ShowDialog()
    End Sub

    Private Sub Btn_SelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
      Handles Btn_SelectAll.Click
        '
        'Tick every Pilot that is not cut
        '
        ShowAllSelectedLabel(sender, e)
        Dim k As Integer
        For k = 0 To LstV_Pmark.Items.Count - 1
            ' Cut pilots, shown in dark red, are left unticked.
            If LstV_Pmark.Items(k).ForeColor <> Color.DarkRed Then LstV_Pmark.Items(k).Checked = True Else _
                LstV_Pmark.Items(k).Checked = False
        Next
        DoTheCheck()    ' OK and the output button follow the ticks, as after a click in the list
    End Sub

    Private Sub Btn_ClearAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
      Handles Btn_ClearAll.Click
        '
        'Untick every Pilot
        '
        Dim k As Integer

        For k = 0 To LstV_Pmark.Items.Count - 1
            LstV_Pmark.Items(k).Checked = False
        Next

        ' With nothing ticked, the output button goes off and saving comes on.
        SaveOn_OutputOff(Nothing, Btn_Output)

    End Sub

    ''' <summary>
    ''' Clicking a row flips its tick, except that cut rows are never ticked. Selection is then
    ''' cleared so the next click on the same row flips it again.
    ''' </summary>
    Private Sub LstV_Pmark_ItemSelectionChanged(sender As Object, e As ListViewItemSelectionChangedEventArgs) Handles LstV_Pmark.ItemSelectionChanged
        For k = 0 To LstV_Pmark.Items.Count - 1
            If LstV_Pmark.Items(k).Selected = True And LstV_Pmark.Items(k).Checked = False And LstV_Pmark.Items(k).ForeColor <> Color.DarkRed Then
                LstV_Pmark.Items(k).Checked = True
            ElseIf LstV_Pmark.Items(k).Selected Then
                LstV_Pmark.Items(k).Checked = False
            End If
            LstV_Pmark.Items(k).Selected = False
        Next
        CheckForChecks()
    End Sub

    ''' <summary>
    ''' Any cut row that ends up ticked is unticked. That change raises this event again, but then
    ''' finds nothing to undo.
    ''' </summary>
    Private Sub LstV_Pmark_ItemChecked_Click() Handles LstV_Pmark.ItemChecked
        For k = 0 To LstV_Pmark.Items.Count - 1
            If LstV_Pmark.Items(k).Checked And LstV_Pmark.Items(k).ForeColor = Color.DarkRed Then
                LstV_Pmark.Items(k).Checked = False
            End If
        Next
    End Sub

    ''' <summary>
    ''' The check is delayed 250 ms so it runs after the list has finished changing ticks.
    ''' </summary>
    Private Sub CheckForChecks() Handles LstV_Pmark.Click
        Timer_CheckTheChecks.Interval = 250
        Timer_CheckTheChecks.Start()
    End Sub

    Private Sub DoTheCheck() Handles Timer_CheckTheChecks.Tick
        'See if any items are ticked
        Timer_CheckTheChecks.Stop()
        ' OK is a shared flag. It is left true when at least one row is ticked.
        OK = False
        For k = 0 To LstV_Pmark.Items.Count - 1
            If LstV_Pmark.Items(k).Checked Then
                OK = True : Exit For
            End If
        Next
        Select Case OK
            Case True
                OutputOn_SaveOff(Nothing, Btn_Output)
            Case False
                SaveOn_OutputOff(Nothing, Btn_Output)
        End Select
    End Sub

    ''' <summary>
    ''' SortBy and SortAscend are shared with the sorter classes. The column values 1, 1, 2 and 0
    ''' match where name, registration and number were put in each row. Assigning ListViewItemSorter
    ''' re-sorts the list at once.
    ''' </summary>
    Private Sub Opt_PsortFname_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
      Handles Opt_PsortFname.CheckedChanged

        GetxFlags()
        Mid(Flags, 16, 1) = "1"
        PutxFlags()
        SortBy = 1
        SortAscend = True
        LstV_Pmark.Sorting = Windows.Forms.SortOrder.Ascending
        LstV_Pmark.ListViewItemSorter = New LvSortCol_FirstName
    End Sub
    Private Sub Opt_PsortSname_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
      Handles Opt_PsortSname.CheckedChanged

        GetxFlags()
        Mid(Flags, 16, 1) = "2"
        PutxFlags()
        SortBy = 1
        SortAscend = True
        LstV_Pmark.Sorting = Windows.Forms.SortOrder.Ascending
        LstV_Pmark.ListViewItemSorter = New LvSortCol_LastName
    End Sub
    Private Sub Opt_PsortAcReg_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
      Handles Opt_PsortAcReg.CheckedChanged

        GetxFlags()
        Mid(Flags, 16, 1) = "3"
        PutxFlags()
        SortBy = 2
        SortAscend = True
        LstV_Pmark.Sorting = Windows.Forms.SortOrder.Ascending
        LstV_Pmark.ListViewItemSorter = New LvSortCol_AllText
    End Sub
    Private Sub Opt_PsortPnum_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles Opt_PsortPnum.CheckedChanged

        GetxFlags()
        Mid(Flags, 16, 1) = "4"
        PutxFlags()
        SortBy = 0
        SortAscend = True
        LstV_Pmark.Sorting = Windows.Forms.SortOrder.Ascending
        LstV_Pmark.ListViewItemSorter = New LvSortCol_Value
    End Sub

    Private Sub Chk_BoxErrors_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
      Handles Chk_BoxErrors.CheckedChanged

        GetxFlags()

        If Chk_BoxErrors.Checked = True Then
            Mid(Flags, 3, 1) = "B"
        Else
            Mid(Flags, 3, 1) = "N"
        End If

        PutxFlags()
    End Sub

    Private Sub Chk_FlyOrdNumber_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
      Handles Chk_FlyOrdNumber.CheckedChanged

        GetxFlags()

        If Chk_FlyOrdNumber.Checked = True Then
            Mid(Flags, 45, 1) = "Y"
        Else
            Mid(Flags, 45, 1) = "N"
        End If

        PutxFlags()
    End Sub

    Private Sub Chk_PilotNumber_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
      Handles Chk_PilotNumber.CheckedChanged

        GetxFlags()

        If Chk_PilotNumber.Checked = True Then
            Mid(Flags, 43, 1) = "Y"
        Else
            Mid(Flags, 43, 1) = "N"
        End If

        PutxFlags()
    End Sub
    ''' <summary>
    ''' Hides the "all selected" label one second after ShowAllSelectedLabel showed it.
    ''' </summary>
    Private Sub Lab_AllSelected_Turnoff() Handles Timer_LabAllSelected.Tick
        Timer_LabAllSelected.Stop()
        Lab_AllSelected.Visible = False
    End Sub

    Private Sub ShowAllSelectedLabel(sender As Object, e As EventArgs)
        Lab_AllSelected.Visible = True
        Lab_AllSelected.Update()
        Timer_LabAllSelected.Interval = 1000
        Timer_LabAllSelected.Start()
        ' GetSelectedPilots runs here before Btn_SelectAll_Click sets the new ticks.
        GetSelectedPilots()
    End Sub

    Private Sub Btn_CloseForm_Click(sender As Object, e As EventArgs) Handles Btn_CloseForm.Click
        Me.Close()
    End Sub

    Private Sub Frm_ProcMarkSheets_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) _
      Handles Me.FormClosing
        '
        If NumSeqs > 0 Then
            ' Saves the chosen sequence group only when the combo had any sequences.
            Combo_SaveCurrentSeqGrp(ComboSeq, Me)
        End If
        '
        Frm_MainForm.SetMainMenus_FileOpen(sender, e, True)

        ' Writes the ctx data out when the form closes, including the Flags changes made here.
        SaveCtxFile()
    End Sub
    Private Sub ToolStrip_ScoreAdjustment_Click(sender As Object, e As EventArgs) Handles ToolStrip_ScoreAdjustment.Click
        ScoreFactors_Show(Me)
    End Sub

    ''' <summary>
    ''' Copies the pilot numbers of the ticked rows, in the list's current order, into PSelected
    ''' from index 1, and counts them in Pcnt. For example, rows "003", "007" and "012" with the
    ''' first and last ticked give PSelected(1)=3, PSelected(2)=12 and Pcnt=2. The outer loop runs
    ''' at most once, and not at all when nothing is ticked, which leaves Pcnt at 0 and PSelected(1)
    ''' at 0.
    ''' </summary>
    Private Sub GetSelectedPilots()
        Dim lview As ListView.ListViewItemCollection
        lview = LstV_Pmark.Items
        Dim mycheckeditems As ListView.CheckedListViewItemCollection
        mycheckeditems = LstV_Pmark.CheckedItems
        Dim i, k, m As Integer

        m = LstV_Pmark.Items.Count
        ' ReDim to the row count gives indexes 0 to m, enough for every row starting at 1.
        ReDim PSelected(m)

        Pcnt = 0
        For i = 1 To LstV_Pmark.CheckedItems.Count
            For k = 0 To LstV_Pmark.Items.Count - 1
                If LstV_Pmark.Items(k).Checked = True Then
                    PSelected(Pcnt + 1) = Val(Strings.Left(LstV_Pmark.Items(k).Text, 3))
                    Pcnt += 1
                End If
            Next
            Exit For
        Next i
    End Sub

    Private Sub Output_Print_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
      Handles Output_Print.Click, Output_PrintDialog.Click, ToolStrip_Print.Click, ToolStrip_PrintDialog.Click, _
      Menu_Print.Click, Menu_PrintDialog.Click

        If LstV_Pmark.Items.Count = 0 Then
            NoMarksEntered()
            Exit Sub
        End If

        'Get the PilotNum, PageSize, and FontSize for the selected Pilots
        GetSelectedPilots()

        '
        SetRawShtInf(SequenceNumber, PSelected(1))

        PilotNumber = PSelected(1)

        '
        'Controls the page numbering on multiple pages
        PageCount = Pcnt

        MarkedP = 1

        ' KeyText is "Batch Print" only for the length of the hand-off to Frm_PilotMarkSheet, and
        ' is cleared afterwards.
        KeyText = "Batch Print"

        ' A sender whose text contains lower-case "dialog" opens the print dialog. Otherwise the
        ' default printer is used.
        If sender.ToString.Contains("dialog") Then
            PrintDialogShow(SkipDialog, PrintDocument1, PrintDialog1)
        Else
            Pset.PrinterSettings.PrinterName = GetDefaultPrinter()
        End If

        ' On the default-printer path, OK still holds whatever value it was last given, such as
        ' DoTheCheck's result.
        If OK Then
            ' The dialog case is passed on as "batch-dlg" so the mark-sheet form knows it is a
            ' batch run from the dialog.
            If sender.ToString.Contains("dialog") Then sender = "batch-dlg"

            '
            Frm_PilotMarkSheet.Output_Print_Click(sender, e)
        End If

        KeyText = ""
    End Sub

    Private Sub Output_Preview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
      Handles Output_Preview.Click, Menu_Preview.Click, ToolStrip_Preview.Click

        If LstV_Pmark.Items.Count = 0 Then
            NoMarksEntered()
            Exit Sub
        End If

        'Get the PilotNum, PageSize, and FontSize for the selected Pilots
        GetSelectedPilots()
        '
        PilotNumber = PSelected(1)

        'Controls the page numbering on multiple pages
        PageCount = Pcnt

        ' Here PilotNumber is set before SetRawShtInf, while the print path sets it after.
        SetRawShtInf(SequenceNumber, PSelected(1))

        MarkedP = 1

        KeyText = "Batch Print"

        Frm_PilotMarkSheet.Output_Preview_Click(sender, e)

        KeyText = ""

    End Sub

    Private Sub Menu_Lock_Click(sender As Object, e As EventArgs) Handles Menu_Lock.Click, ToolStrip_SeqLocking.Click
        Xloc = Location.X
        Yloc = Location.Y
        Frm_SequenceLocking.ShowDialog()
        SetLockImage(Pbx_Lock)
    End Sub

    Private Sub LockBtn_FlipStatus() Handles Pbx_Lock.Click
        FlipSequenceLock()
        ' SetLockImage returns the lock state after the flip, and Slock records it as "Y" or "N".
        Select Case SetLockImage(Pbx_Lock)
            Case True
                Slock = "Y"
            Case False
                Slock = "N"
        End Select
    End Sub
End Class
