' Lets the user change a pilot's Level-1 or Level-2 code from a context menu over the pilot list,
' and load a pilot's row into the edit fields. The level menu is rebuilt from LevelShort and
' LevelLong each time it opens. CtxLev2 picks which level column it edits, and CtxPos keeps its
' screen position. Choosing the "Change to Level-n" item flips CtxLev2, sets LevChange and starts
' Timer_RestartCtxLevels, whose tick rebuilds the menu and reopens it at the same place.
' CheckBadLevels marks and reports cells whose code is not in LevelShort, and GetLevInd maps a
' code to its 1-12 index.
Partial Public Class Frm_PilotRegister
    Inherits System.Windows.Forms.Form

    Public WithEvents TxtNameLast As System.Windows.Forms.TextBox

    Private Sub CtxMenuLevels_Opened(ByVal sender As System.Object, ByVal e As EventArgs) Handles CtxMenuStrip_Levels.Opened
        '-------------------------------------------------------------------------------------
        Const flip As Boolean = True

        Dim ChgTo As String
        Dim Chps As Integer
        Dim i As Integer
        Dim NewLevCol1, NewLevCol2, CurLevCol As Color

        NewLevCol1 = New Color()
        NewLevCol2 = New Color()

        NewLevCol1 = Color.FromArgb(&HD7, &HFF, &HD7)
        NewLevCol2 = Color.FromArgb(&HD7, &HF8, &HFF)
        CtxMenuStrip_Levels.Items.Clear()

        ' With nothing selected the menu gets no items; the timer tick hides it instead. A new
        ' first selected row (Psel differs from Plast) resets CtxPos so the menu follows the mouse
        ' again.
        Dim SelectedItems As ListView.SelectedListViewItemCollection = LstV_Reg.SelectedItems
        Select Case SelectedItems.Count

            Case 0
                Timer_RestartCtxLevels.Start()
                Return
            Case Else
                Psel = SelectedItems(0).Index
                If Psel <> Plast Then
                    Plast = Psel
                    CtxPos = Nothing
                End If

        End Select


        ' ChgTo holds the current code in the column being edited. It shows as "blank" when empty
        ' and is used to disable the entry for the level the pilot already has.
        If CtxLev2 = flip Then
            ChgTo = LstV_Reg.Items(Psel).SubItems(Lvl2).Text
        Else
            ChgTo = LstV_Reg.Items(Psel).SubItems(Lvl1).Text
        End If
        If ChgTo = "" Then ChgTo = "blank"

        ' Item 0 is a placeholder whose text and colour are set below as the menu title; the click
        ' handler's loop starts at 1 so the title is never acted on.
        CtxMenuStrip_Levels.Items.Add("xxx")
        For i = 1 To 12
            ' Only the non-blank entries among indexes 1-12 are offered; each item reads as the
            ' short code, three spaces, then the long name.
            If Trim(LevelShort(i)) > "" Then

                CtxMenuStrip_Levels.Items.Add(LevelShort(i) & "   " & LevelLong(i))
                Chps = CtxMenuStrip_Levels.Items.Count - 1
                If CtxMenuStrip_Levels.Items(Chps).Text.StartsWith(ChgTo) Then CtxMenuStrip_Levels.Items(Chps).Enabled = False

            End If
        Next i

        If CtxLev2 = False Then
            CurLevCol = NewLevCol1
            CtxMenuStrip_Levels.BackColor = Color.Honeydew
            CtxMenuStrip_Levels.Items(0).Text = "Change Pilot's Level-1 from " & ChgTo & " to ?"
            CtxMenuStrip_Levels.Items(0).BackColor = CurLevCol
            CtxMenuStrip_Levels.Items.Add("Change to Level-2")
        Else
            CurLevCol = NewLevCol2
            CtxMenuStrip_Levels.BackColor = Color.AliceBlue
            CtxMenuStrip_Levels.Items(0).Text = "Change Pilot's Level-2 from " & ChgTo & " to ?"
            CtxMenuStrip_Levels.Items(0).BackColor = CurLevCol
            CtxMenuStrip_Levels.Items.Add("Change to Level-1")
        End If

        ' Chps is the count after the toggle item is added, so Chps - 1 is the toggle item and
        ' Chps is the "Exit" item added next.
        Chps = CtxMenuStrip_Levels.Items.Count
        CtxMenuStrip_Levels.Items(Chps - 1).BackColor = CurLevCol
        CtxMenuStrip_Levels.Items.Add("Exit without change ...")
        CtxMenuStrip_Levels.Items(Chps).BackColor = CurLevCol

        Dim MousePos = MousePosition
        ' The mouse position plus 15 pixels is kept only while CtxPos is empty, so a reopened menu
        ' stays where it first appeared.
        If CtxPos = Nothing Then
            CtxPos.X = MousePos.X
            CtxPos.Y = MousePos.Y + 15
        End If

        If LevChange = flip Then
            CtxMenuStrip_Levels.Left = CtxPos.X
            CtxMenuStrip_Levels.Top = CtxPos.Y
        Else
            CtxMenuStrip_Levels.Left = MousePos.X
            CtxMenuStrip_Levels.Top = MousePos.Y + 15
        End If

    End Sub

    Private Sub ContextMenuStrip_Levels_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles CtxMenuStrip_Levels.Click
        '-------------------------------------------------------------------------------------------
        Const flip As Boolean = True

        Dim sl As String
        Dim i As Integer
        Dim s As Integer

        ' Keeps the menu's current position so that the reopen after a level toggle shows it in
        ' the same place.
        CtxPos = New Point(CtxMenuStrip_Levels.Left, CtxMenuStrip_Levels.Top)

        Dim SelectedItems As ListView.SelectedListViewItemCollection = LstV_Reg.SelectedItems

        ' Looks for the highlighted item, starting at 1 to skip the title item.
        For i = 1 To CtxMenuStrip_Levels.Items.Count - 1
            If DirectCast(sender, ContextMenuStrip).Items(i).Selected Then

                ' The toggle item flips which level the menu edits, flips the Y/N character at
                ' position 69 of Flags and saves it. Only when it becomes "Y" is DoFlagSettings
                ' also called. The menu is then emptied and the timer reopens it for the other
                ' level.
                If DirectCast(sender, ContextMenuStrip).Items(i).Text.StartsWith("Change") Then
                    If CtxLev2 = flip Then
                        CtxLev2 = False
                    Else
                        CtxLev2 = flip
                    End If
                    GetxFlags()
                    Select Case Mid(Flags, 69, 1)
                        Case "Y"
                            Mid(Flags, 69, 1) = "N"
                            PutxFlags()
                        Case Else
                            Mid(Flags, 69, 1) = "Y"
                            PutxFlags()
                            DoFlagSettings(sender, e)
                    End Select
                    CtxMenuStrip_Levels.Items.Clear()
                    CtxMenuStrip_Levels.Items.Add("xxx")
                    LevChange = flip
                    Timer_RestartCtxLevels.Start()
                    Return
                End If

                ' The first three characters of the item text are written as the new code; "Exi"
                ' (the exit item) changes nothing.
                sl = Strings.Left(DirectCast(sender, ContextMenuStrip).Items(i).Text, 3)
                Select Case sl
                    Case "Exi"
                    Case Else
                        ' Every selected row gets the new code, not just Psel. A Level-2 change
                        ' also sets the Lhc2 column to "Full". Rows are tinted MistyRose and
                        ' deselected, and SetIsUpdated records the change.
                        If CtxLev2 = flip Then
                            For s = 0 To LstV_Reg.Items.Count - 1
                                If LstV_Reg.Items(s).Selected Then
                                    LstV_Reg.Items(s).SubItems(Lvl2).Text = sl
                                    LstV_Reg.Items(s).SubItems(Lhc2).Text = "Full"
                                    LstV_Reg.Items(s).BackColor = Color.MistyRose
                                    LstV_Reg.Items(s).Selected = False
                                End If
                            Next s
                        Else
                            For s = 0 To LstV_Reg.Items.Count - 1
                                If LstV_Reg.Items(s).Selected Then
                                    LstV_Reg.Items(s).SubItems(Lvl1).Text = sl
                                    LstV_Reg.Items(s).BackColor = Color.MistyRose
                                    LstV_Reg.Items(s).Selected = False
                                End If
                            Next s
                        End If
                        CtxPos = Nothing
                        SetIsUpdated(flip)
                        Exit For

                End Select
                CtxPos = Nothing
            End If
        Next i
        ' The menu is reset to the placeholder alone and gets rebuilt by the Opened handler next
        ' time.
        CtxMenuStrip_Levels.Items.Clear()
        CtxMenuStrip_Levels.Items.Add("xxx")

    End Sub

    ''' <summary>
    ''' The timer is used once per start: it stops itself, hides the menu and, when a level toggle
    ''' asked for it, rebuilds the items through the Opened handler and shows the menu at CtxPos.
    ''' </summary>
    Private Sub RestartCtxLevels(ByVal sender As System.Object, ByVal e As EventArgs) Handles Timer_RestartCtxLevels.Tick

        CtxMenuStrip_Levels.Hide()
        Timer_RestartCtxLevels.Stop()
        CtxMenuStrip_Levels.Items.Add("xxx")
        If LevChange Then
            CtxMenuLevels_Opened(sender, e)
            CtxMenuStrip_Levels.Show(CtxPos)
            Dim MousePos = MousePosition
            ' Moves the cursor one pixel up from where it is after the menu is reshown.
            Cursor.Position = New Point(MousePos.X, MousePos.Y - 1)
        End If

    End Sub

    ''' <summary>
    ''' The edit and selection commands are on only while at least one row is selected, and the
    ''' detail fields are cleared on every selection change.
    ''' </summary>
    Private Sub LstRegPilots_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LstV_Reg.SelectedIndexChanged
        '-------------------------------------------------------------------------------------------------------------------------------------------

        If LstV_Reg.SelectedItems.Count > 0 Then

            Btn_EditPilot.Enabled = True
            Btn_EditPilot.Enabled = True
            Menu_ActiveReverse.Enabled = True
            Menu_ClearSelections.Enabled = True
            ToolStrip_FlipActive.Enabled = True
            ToolStrip_FlipWebScoreSheetStatus.Enabled = True

        Else

            Btn_EditPilot.Enabled = False
            Btn_EditPilot.Enabled = False
            Menu_ActiveReverse.Enabled = False
            Menu_ClearSelections.Enabled = False
            ToolStrip_FlipActive.Enabled = False
            ToolStrip_FlipWebScoreSheetStatus.Enabled = False
        End If

        ClearPilotDetails()

    End Sub

    Private Sub ClearSelections_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Btn_ClearSelections.Click, Menu_ClearSelections.Click

        For NL As Integer = 0 To LstV_Reg.Items.Count - 1
            LstV_Reg.Items(NL).Selected = False
        Next NL
        ' Called directly after the loop so the control states and details refresh even when no
        ' row was selected.
        LstRegPilots_SelectedIndexChanged(sender, e)

    End Sub

    ''' <summary>
    ''' A first name typed while the last name is still empty ticks Active. The Register and Clear
    ''' buttons are turned on by any text change.
    ''' </summary>
    Private Sub TxtPilotName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtNameFirst.TextChanged
        '------------------------------------------------------------------------------------------------------------------------

        If TxtNameFirst.Text > "" And TxtNameLast.Text = "" And sender.name = "TxtNameFirst" Then
            Check_Active.Checked = True
        End If
        Btn_Register.Enabled = True
        Btn_Clear.Enabled = True

    End Sub

    Private Sub TxtAircraftReg_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtAircraftReg.GotFocus
        '-----------------------------------------------------------------------------------------------------------------------------------

        TxtAircraftReg.Select(0 + 10, 1)

    End Sub

    ''' <summary>
    ''' Both level columns of every row are checked. The messages build up in BadLev and are shown
    ''' once, only if any were found.
    ''' </summary>
    Private Sub CheckBadLevels()
        '-------------------------
        Dim ListNo As Integer
        Dim BadLev As String = ""

        For ListNo = 0 To LstV_Reg.Items.Count - 1
            AddBadLevels(ListNo, Lvl1, BadLev)
            AddBadLevels(ListNo, Lvl2, BadLev)
        Next ListNo

        If BadLev > "" Then
            ShowBadLevels(BadLev)
        End If

    End Sub

    ''' <summary>
    ''' Appends one line, ending in "¦", for a cell whose trimmed code is not an exact element of
    ''' LevelShort, and tints that row MistyRose. Empty cells are skipped. Column index 7 is
    ''' labelled Level-1, and any other index Level-2.
    ''' </summary>
    Private Sub AddBadLevels(ByVal n As Integer, ByVal Plev As Integer, ByRef Badlevels As String)
        '---------------------------------------------------------------------------------------------
        Dim data As String = Trim(LstV_Reg.Items(n).SubItems(Plev).Text)
        Dim lev As String = ""

        If data > "" Then
            Dim ind As Integer = Array.IndexOf(LevelShort, data)
            If ind < 0 Then
                If Plev = 7 Then lev = "Level-1" Else lev = "Level-2"
                Badlevels = Badlevels & "        Pilot " & LstV_Reg.Items(n).Text & "   " & lev & "   " & data & "   " & Trim(LstV_Reg.Items(n).SubItems(Lnam).Text) & "¦"
                LstV_Reg.Items(n).BackColor = Color.MistyRose
            End If
        End If

    End Sub

    ''' <summary>
    ''' Shared by the Edit button and a double-click on the list; it reads the first selected row,
    ''' so at least one row must be selected. Nose is the numeric value of the row's text and
    ''' indexes Pname1 and Pname2. OldName keeps the name as it was before editing.
    ''' </summary>
    Private Sub BtnEditPilot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_EditPilot.Click, LstV_Reg.DoubleClick
        '----------------------------------------------------------------------------------------------------------------------------------------

        Dim ActFlag As String
        Dim Hcpflag1 As String
        Dim Hcpflag2 As String
        Dim Lev As String
        Dim Nat As String
        Dim ListNo As Integer
        Dim Nose As Integer
        Dim LevNumber As Integer

        Dim SelItems As ListView.SelectedListViewItemCollection = LstV_Reg.SelectedItems

        Psel = SelItems(0).Index
        Dim LstpItem As ListViewItem = LstV_Reg.Items(Psel)

        OldName = LstV_Reg.Items(Psel).SubItems(Lnam).Text
        LstV_Reg.Items(Psel).BackColor = Color.LightGray

        Nose = Val(LstpItem.Text)
        HdrStrip_1.Text = "  Edit Pilot number " & Nose
        TxtNameFirst.Text = Pname1(Nose)
        TxtNameLast.Text = Pname2(Nose)
        TxtNameFirst.SelectionStart = Len(TxtNameFirst.Text)
        Btn_Register.Focus()

        Select Case LstV_Reg.Items(Psel).SubItems(Lsex).Text
            Case "M"
                Rad_Male.Checked = True
            Case Else
                Rad_Female.Checked = True
        End Select

        Select Case LstV_Reg.Items(Psel).SubItems(Ljnr).Text
            Case "Yes"
                Check_Junior.Checked = True
            Case Else
                Check_Junior.Checked = False
        End Select

        Select Case LstV_Reg.Items(Psel).SubItems(Lrok).Text
            Case "Yes"
                Check_Rookie.Checked = True
            Case Else
                Check_Rookie.Checked = False
        End Select

        Txt_MemNo.Text = LstV_Reg.Items(Psel).SubItems(Lmem).Text
        Txt_Chapter.Text = LstV_Reg.Items(Psel).SubItems(Lchp).Text
        Combo_AcType.Text = LstV_Reg.Items(Psel).SubItems(Ltyp).Text
        TxtAircraftReg.Text = LstV_Reg.Items(Psel).SubItems(Lreg).Text

        ' Level-1 maps the code to its LevelShort index and then looks that code up in ComboLev1.
        ' If the index is 3 and LevelShort(3) is the third combo item, SelectedIndex becomes 2. If
        ' the lookup fails, the LevelShort index itself is used.
        Lev = LstV_Reg.Items(Psel).SubItems(Lvl1).Text
        GetLevInd(Lev)
        If Val(Lev) <> 0 Then
            Dim CS = LevelShort(Val(Lev))
            For LevNumber = 0 To ComboLev1.Items.Count - 1

                Select Case ComboLev1.Items(LevNumber).ToString
                    Case CS
                        Lev = LevNumber
                        Exit For
                End Select
            Next LevNumber
        End If
        ComboLev1.SelectedIndex = Val(Lev)

        ' Level-2 uses the LevelShort index directly as the ComboLev2 position, with 0 for an
        ' empty or unknown code.
        Lev = LstV_Reg.Items(Psel).SubItems(Lvl2).Text
        GetLevInd(Lev)
        ComboLev2.SelectedIndex = Val(Lev)

        ActFlag = LstV_Reg.Items(Psel).SubItems(Lact).Text
        If ActFlag = "Yes" Then Check_Active.Checked = True Else Check_Active.Checked = False
        Hcpflag1 = LstV_Reg.Items(Psel).SubItems(Lhc1).Text

        ' "" selects 0, "Full" selects 1 and "H/C" selects 2; any other text leaves the combo as
        ' it was.
        Select Case Hcpflag1
            Case ""
                Combo_HC1.SelectedIndex = 0
            Case "Full"
                Combo_HC1.SelectedIndex = 1
            Case "H/C"
                Combo_HC1.SelectedIndex = 2
        End Select

        Hcpflag2 = LstV_Reg.Items(Psel).SubItems(Lhc2).Text
        Select Case Hcpflag2
            Case ""
                Combo_HC2.SelectedIndex = 0
            Case "Full"
                Combo_HC2.SelectedIndex = 1
            Case "H/C"
                Combo_HC2.SelectedIndex = 2
        End Select

        Nat = LstV_Reg.Items(Psel).SubItems(Lnat).Text
        ' FindString does a prefix match. Not found (-1) and a match at position 0 both select
        ' item 0.
        ListNo = ComboTeam.FindString(Nat)
        Select Case ListNo
            Case Is > 0 : ComboTeam.SelectedIndex = ListNo
            Case Else : ComboTeam.SelectedIndex = 0
        End Select

        ' Turns the form into edit mode: Register shows PostBack, the close menu and the Edit
        ' button are off, and focus goes to the first name.
        Ctx_CloseForm.Enabled = False
        Btn_Register.Text = PostBack
        Btn_Register.Enabled = True
        Btn_Clear.Enabled = True
        Btn_EditPilot.Enabled = False
        TxtNameFirst.Focus()
        Exit Sub

    End Sub

    ''' <summary>
    ''' Replaces the code in tmp0 with its index in LevelShort, comparing against trimmed entries 1
    ''' to 12. An empty code becomes "0". With no match the loop ends with LevChk at 13, which is
    ''' reset to 0, so an unknown code also gives "0". A match at entry 5 gives "5".
    ''' </summary>
    Private Sub GetLevInd(ByRef tmp0 As String)
        '-----------------------------------------
        Dim LevChk As Integer

        If tmp0 = "" Then
            tmp0 = "0"
            Exit Sub
        End If

        For LevChk = 1 To 12
            Select Case tmp0
                Case Trim(LevelShort(LevChk))
                    Exit For
            End Select
        Next LevChk

        If LevChk > 12 Then LevChk = 0
        tmp0 = LevChk.ToString
        Exit Sub

    End Sub

End Class
