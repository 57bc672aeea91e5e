Option Explicit On

Imports System.IO
Imports System.Math
Imports System.Drawing.Drawing2D
Partial Public Class Frm_PilotRegister
    Inherits Form

    ''' <summary>
    ''' Row index in LstV_Reg of the pilot being edited. The edit branch writes back to this row,
    ''' and after an add it is set to the new row so the scrolling near the end of the register
    ''' handler can find it.
    ''' </summary>
    Friend Psel As Integer

    ''' <summary>
    ''' Validates the form, then either rewrites row Psel (edit mode, when the button caption equals
    ''' PostBack) or appends a new row. It then refreshes the counts, calls MultiAcRegs and BCcodes,
    ''' and clears the inputs. Each failed check shows a message and leaves without touching the
    ''' list.
    ''' </summary>
    Private Sub BtnRegPilot_Click(sender As Object, e As EventArgs) Handles Btn_Register.Click
        Dim Itm, Posa As Integer
        Dim P1, Pno, Pbad, Pfixd As String
        Dim Blvl1, Blvl2 As String

        If Trim(TxtNameFirst.Text) = "" And Trim(TxtNameLast.Text) = "" Then
            Msg_Text = "Problem ..."
            Msg_Text = Msg_Text & "¦" & "You must give the pilot a name!"
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            Call ShowMessage(Me)
            Exit Sub
        ElseIf ComboLev1.SelectedIndex = 0 And ComboLev2.SelectedIndex = 0 Then
            Msg_Text = "Problem ..."
            Msg_Text = Msg_Text & "¦" & "You must set at least one level or category!"
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            Call ShowMessage(Me)
            Exit Sub
        End If

        Blvl1 = "" : Blvl2 = "" : Pbad = "" : Pfixd = ""
        ' Pfixd and Pbad are borrowed here to hold the status text for level 1 and level 2. Both
        ' names are reused later for unrelated values.
        If ComboLev1.SelectedIndex > 0 Then Blvl1 = Trim(ComboLev1.SelectedItem.ToString) : Pfixd = Trim(Combo_HC1.SelectedItem.ToString)
        If ComboLev2.SelectedIndex > 0 Then Blvl2 = Trim(ComboLev2.SelectedItem.ToString) : Pbad = Trim(Combo_HC2.SelectedItem.ToString)

        ' Rejects only the case where both levels are set and identical. Two blank levels were
        ' already caught above.
        If Blvl1 > "" And Blvl2 > "" And Blvl1 = Blvl2 Then
            Msg_Text = "Revise and try again ..."
            Msg_Text = Msg_Text & "¦" & "Please use each level or category only once!"
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            Call ShowMessage(Me)
            Exit Sub
        End If

        Dim IsBad As Boolean = False
        ' A status whose selected item text is blank counts as missing, but only for a level that
        ' is in use.
        If Blvl1 > "" And Pfixd = "" Then IsBad = True
        If Blvl2 > "" And Pbad = "" Then IsBad = True

        If IsBad Then
            Msg_Text = "Revise and try again ..."
            Msg_Text = Msg_Text & "¦" & "Please set a Status for each used Level or category!"
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            Call ShowMessage(Me)
            Exit Sub
        End If

        'check for adding missing Plane Model etc
        If Trim(Combo_AcType.Text) = "" Or Trim(TxtAircraftReg.Text) = "" Or
            Trim(TxtAircraftReg.Text) = RegPrefix Then
            ' A registration that is just RegPrefix counts as blank. Only a "Y" answer continues.
            Msg_Text = "Hello ...?"
            Msg_Text = Msg_Text & "¦" & "Some Aeroplane details are blank - still proceed?"
            Msg_BtnTxt = "Yes¦No"
            Msg_BtnDlg = "YN"
            Msg_Type = "I"
            If ShowMessage(Me) <> "Y" Then Exit Sub
        End If

        ' P1 and Pbad keep the text from before each replacement, so the loop stops after a pass
        ' that found no double space. For "Ann    Lee" (four spaces), the first pass leaves two
        ' spaces and the second leaves one. The third pass sees none and ends the loop.
        Do
            P1 = TxtNameFirst.Text
            TxtNameFirst.Text = P1.Replace("  ", " ")
            Pbad = TxtNameLast.Text
            TxtNameLast.Text = Pbad.Replace("  ", " ")
        Loop Until P1.Contains("  ") = False And Pbad.Contains("  ") = False

        P1 = ""
        Pno = ""
        ' BeginUpdate suspends redrawing, so every exit after this point must reach EndUpdate.
        ' That is why the PhotoCheck abort calls EndUpdate before Exit Sub.
        LstV_Reg.BeginUpdate()

        If Btn_Register.Text = PostBack Then
            ' Both edited and newly added rows get the MistyRose background.
            LstV_Reg.Items(Psel).BackColor = Color.MistyRose
            Pno = LstV_Reg.Items(Psel).Text
            Itm = Val(Pno)
            ' PhotoCheck leaves OK False only when the user chooses to re-edit the name, which
            ' abandons the whole update.
            Call PhotoCheck()
            If OK = False Then LstV_Reg.EndUpdate() : Exit Sub
            P1 = Trim(TxtNameFirst.Text) & " " & Trim(TxtNameLast.Text)
            ' Pname1 and Pname2 are indexed by pilot number, and the string Pno such as "007"
            ' converts to 7.
            Pname1(Pno) = Trim(TxtNameFirst.Text)
            Pname2(Pno) = Trim(TxtNameLast.Text)
            If Rad_Male.Checked = True Then
                Pbad = "M"
            Else
                Pbad = "F"
            End If
            LstV_Reg.Items(Psel).SubItems(Lsex).Text = Pbad
            LstV_Reg.Items(Psel).SubItems(Lnam).Text = P1

            Select Case Check_Junior.Checked
                Case True : LstV_Reg.Items(Psel).SubItems(Ljnr).Text = "Yes"
                Case Else : LstV_Reg.Items(Psel).SubItems(Ljnr).Text = " "
            End Select

            Select Case Check_Rookie.Checked
                Case True : LstV_Reg.Items(Psel).SubItems(Lrok).Text = "Yes"
                Case Else : LstV_Reg.Items(Psel).SubItems(Lrok).Text = " "
            End Select

            LstV_Reg.Items(Psel).SubItems(Lmem).Text = Txt_MemNo.Text
            LstV_Reg.Items(Psel).SubItems(Lchp).Text = Txt_Chapter.Text
            LstV_Reg.Items(Psel).SubItems(Ltyp).Text = Combo_AcType.Text
            LstV_Reg.Items(Psel).SubItems(Lreg).Text = TxtAircraftReg.Text
            LstV_Reg.Items(Psel).SubItems(Lvl1).Text = Blvl1
            ' Forcing status index 0 when level 1 is blank makes the status column blank even if a
            ' status was left selected.
            If Blvl1 = "" Then Combo_HC1.SelectedIndex = 0
            ' Status index 1 maps to "Full", and any higher index maps to "H/C".
            Select Case Combo_HC1.SelectedIndex
                Case 0 : LstV_Reg.Items(Psel).SubItems(Lhc1).Text = ""
                Case 1 : LstV_Reg.Items(Psel).SubItems(Lhc1).Text = "Full"
                Case Else : LstV_Reg.Items(Psel).SubItems(Lhc1).Text = "H/C"
            End Select
            LstV_Reg.Items(Psel).SubItems(Lvl2).Text = Blvl2
            If Blvl2 = "" Then Combo_HC2.SelectedIndex = 0
            Select Case Combo_HC2.SelectedIndex
                Case 0 : LstV_Reg.Items(Psel).SubItems(Lhc2).Text = ""
                Case 1 : LstV_Reg.Items(Psel).SubItems(Lhc2).Text = "Full"
                Case Else : LstV_Reg.Items(Psel).SubItems(Lhc2).Text = "H/C"
            End Select
            ' Team index 0 stands for no team and is stored as blank.
            Pbad = "" : If ComboTeam.SelectedIndex > 0 Then Pbad = ComboTeam.SelectedItem.ToString
            LstV_Reg.Items(Psel).SubItems(Lnat).Text = Pbad

            ' Any state other than Checked, including Indeterminate, marks the pilot inactive.
            ' Inactive rows are shown in Firebrick with FntSansSerif08i.
            Select Case Check_Active.CheckState
                Case CheckState.Checked
                    LstV_Reg.Items(Psel).SubItems(Lact).Text = "Yes"
                    LstV_Reg.Items(Psel).ForeColor = Color.Black
                    LstV_Reg.Items(Psel).Font = FntSansSerif08r
                Case Else
                    LstV_Reg.Items(Psel).SubItems(Lact).Text = "No"
                    LstV_Reg.Items(Psel).ForeColor = Color.Firebrick
                    LstV_Reg.Items(Psel).Font = FntSansSerif08i
            End Select

            ' The ID column is reset to "??" for the edited pilot, and BCcodes is called near the
            ' end of this handler.
            LstV_Reg.Items(Psel).SubItems(Labc).Text = "??"

            ' An existing "Y" or "N" in Lgdp is kept, and anything else becomes "Y".
            Select Case LstV_Reg.Items(Psel).SubItems(Lgdp).Text
                Case "Y", "N"
                Case Else
                    LstV_Reg.Items(Psel).SubItems(Lgdp).Text = "Y"
            End Select

            ' Posa is how many rows below the edited one to scroll to first, capped at 5, so the
            ' edited row ends up shown with some rows under it. With 20 rows and Psel 17, Posa is
            ' 2, so row 19 is shown and then row 17. With Psel 3 it is 16, capped to 5, so row 8
            ' and then row 3. For the last row it is 0.
            Posa = LstV_Reg.Items.Count - 1
            If Posa - Psel > 0 Then
                Posa = Posa - Psel
                If Posa > 5 Then Posa = 5
            Else
                Posa = 0
            End If

            LstV_Reg.Items(Psel + Posa).EnsureVisible()
            LstV_Reg.Items(Psel).EnsureVisible()
            ' Restoring the AddNew caption returns the button to add mode.
            Btn_Register.Text = AddNew
            OK = True

        Else
            ' New pilot numbers continue from the row count as three digits, so PilotCount 41
            ' gives "042". Pno then holds Val of it, "42", for indexing the name arrays.
            Pfixd = Format(PilotCount + 1, "000")
            Pno = Val(Pfixd)
            ' The sub-items are added in column order. That order must line up with the column
            ' constants (Lsex, Lnam, Lreg and the rest) used by the edit branch and the other
            ' methods.
            Dim Ctrl As ListViewItem = LstV_Reg.Items.Add(Pfixd)
            Ctrl.BackColor = Color.MistyRose
            If Rad_Male.Checked = True Then
                Pbad = "M"
            Else
                Pbad = "F"
            End If
            Ctrl.SubItems.Add(Pbad)
            P1 = TxtNameFirst.Text & " " & TxtNameLast.Text
            Pname1(Pno) = Trim(TxtNameFirst.Text)
            Pname2(Pno) = Trim(TxtNameLast.Text)
            Ctrl.SubItems.Add(P1)

            Select Case Check_Junior.Checked
                Case True : Ctrl.SubItems.Add("Yes")
                Case Else : Ctrl.SubItems.Add(" ")
            End Select

            Select Case Check_Rookie.Checked
                Case True : Ctrl.SubItems.Add("Yes")
                Case Else : Ctrl.SubItems.Add(" ")
            End Select

            Ctrl.SubItems.Add(Txt_MemNo.Text)
            Ctrl.SubItems.Add(Txt_Chapter.Text)
            Ctrl.SubItems.Add(Combo_AcType.Text)
            Ctrl.SubItems.Add(TxtAircraftReg.Text)
            Ctrl.SubItems.Add("??")
            Blvl1 = ""
            If ComboLev1.SelectedIndex > 0 Then Blvl1 = ComboLev1.SelectedItem.ToString
            Ctrl.SubItems.Add(Blvl1)
            If Blvl1 = "" Then Combo_HC1.SelectedIndex = 0
            Select Case Combo_HC1.SelectedIndex
                Case 0 : Ctrl.SubItems.Add(" ")
                Case 1 : Ctrl.SubItems.Add("Full")
                Case Else : Ctrl.SubItems.Add("H/C")
            End Select
            Blvl2 = ""
            If ComboLev2.SelectedIndex > 0 Then Blvl2 = ComboLev2.SelectedItem.ToString
            Ctrl.SubItems.Add(Blvl2)
            If Blvl2 = "" Then Combo_HC2.SelectedIndex = 0
            Select Case Combo_HC2.SelectedIndex
                Case 0 : Ctrl.SubItems.Add(" ")
                Case 1 : Ctrl.SubItems.Add("Full")
                Case Else : Ctrl.SubItems.Add("H/C")
            End Select

            Pbad = "" : If ComboTeam.SelectedIndex > 0 Then Pbad = ComboTeam.SelectedItem.ToString
            Ctrl.SubItems.Add(Pbad)

            Select Case Check_Active.CheckState
                Case CheckState.Checked
                    Pbad = "Yes"
                    Ctrl.SubItems.Add(Pbad)
                    Ctrl.ForeColor = Color.Black
                    Ctrl.Font = FntSansSerif08r
                Case Else
                    Pbad = "No"
                    Ctrl.SubItems.Add(Pbad)
                    Ctrl.ForeColor = Color.Firebrick
                    Ctrl.Font = FntSansSerif08i
            End Select
            Ctrl.SubItems.Add(" ")
            Ctrl.SubItems.Add("Y")
            OK = False
            ' Psel, together with Posa (still 0 on this path), drives the scrolling near the end
            ' of the handler.
            Psel = Ctrl.Index
            LstV_Reg.EnsureVisible(Psel)
        End If

        Call SetIsUpdated(True)
        ' PilotCount is taken from the row count rather than incremented, and MultiAcRegs below
        ' depends on it being current.
        PilotCount = LstV_Reg.Items.Count
        PilotNumber = PilotCount + 1
        Call MultiAcRegs(sender, e)
        HdrStrip_1.Text = "  Add or Edit Pilot registrations"
        If Psel > 0 Then
            LstV_Reg.Items(Psel + Posa).EnsureVisible()
            LstV_Reg.Items(Psel).EnsureVisible()
        End If

        TxtNameFirst.Focus()
        ' Pairs with the BeginUpdate above.
        LstV_Reg.EndUpdate()
        Call BCcodes(sender, e)
        Call ClearPilotDetails()
        Btn_EditPilot.Enabled = False
        Btn_Register.Enabled = True : Btn_Clear.Enabled = True
        Check_Active.Checked = False
        Check_Junior.Checked = False
        Check_Rookie.Checked = False

        Call AdjustForm(Me, 135, LstV_Reg)
        Call ClearSelections_Click(sender, e)

        TxtNameFirst.Focus()
        TxtNameFirst.SelectAll()

    End Sub

    ''' <summary>
    ''' Rebuilds MultiRegs from the list and copies its third row back into each pilot's Lmul
    ''' column. MultiRegs is 1-based across pilots: row 0 holds the pilot number and row 1 the
    ''' registration. Row 2 holds "??" for active pilots and is left unset for others, before
    ''' SortMultiRegs works on it.
    ''' </summary>
    Private Sub MultiAcRegs(sender As Object, e As EventArgs) 'check for and set any multi-aircraft registrations
        Dim Pv, Adj As Integer
        Dim Prec, Multi As String

        ' With no pilots, the Do loop below, which runs at least once, would read slot 1 of an
        ' empty array.
        If PilotCount = 0 Then Exit Sub

        ' ReDim without Preserve discards the marks from any earlier call.
        ReDim MultiRegs(2, PilotCount)
        'clear storage for Pilots no, regn,  info
        For Pv = 0 To PilotCount - 1
            MultiRegs(0, Pv + 1) = LstV_Reg.Items(Pv).Text
            MultiRegs(1, Pv + 1) = LstV_Reg.Items(Pv).SubItems(Lreg).Text
            Select Case LstV_Reg.Items(Pv).SubItems(Lact).Text  'mark active Pilot registration
                Case "Yes" : MultiRegs(2, Pv + 1) = "??"
                Case Else
            End Select
        Next Pv

        Call SortMultiRegs()

        Adj = 1
        Do
            Prec = MultiRegs(0, Adj)
            For Pv = 0 To PilotCount - 1
                ' Pilot numbers from MultiRegs are zero-padded to three digits before matching the
                ' list text, so "7" and "007" both find row "007". The search restarts from the
                ' top for each entry.
                If LstV_Reg.Items(Pv).SubItems(0).Text = Prec.PadLeft(3, "0"c) Then
                    Multi = MultiRegs(2, Adj)
                    ' Only a real change sets the updated flag and Multi_Resets, so rerunning this
                    ' on an unchanged list marks nothing as updated.
                    If LstV_Reg.Items(Pv).SubItems(Lmul).Text <> Multi Then
                        LstV_Reg.Items(Pv).SubItems(Lmul).Text = Multi
                        Call SetIsUpdated(True) : Multi_Resets = True
                    End If
                    Exit For
                End If
            Next Pv
            Adj = Adj + 1
        Loop Until Adj > PilotCount
    End Sub

    Private Sub Menu_TitleEdit_Click(sender As Object, e As EventArgs) Handles Menu_TitleEdit.Click
        ' The caption is replaced by whatever FlipOutputTitleText returns for the menu item.
        Menu_TitleEdit.Text = CStr(FlipOutputTitleText(Menu_TitleEdit))
    End Sub

    ''' <summary>
    ''' Looks in DirPhot for a photo named after the pilot's previous name and, if the typed name
    ''' differs, asks whether to rename it. It sets OK, which the register handler uses to abandon
    ''' the edit.
    ''' </summary>
    Private Sub PhotoCheck()
        Dim MatchName As String
        Dim Posa As Integer

        ' OldName and the newly typed name both go through FixBadChrs with the same flags, so they
        ' are compared in the same form.
        Call FixBadChrs(OldName, False, False, False)

        ' With both parts present the name is "first last"; otherwise it is whichever part is not
        ' blank.
        If Trim(TxtNameFirst.Text) > "" Then
            If Trim(TxtNameLast.Text) > "" Then
                MatchName = Trim(TxtNameFirst.Text) & " " & Trim(TxtNameLast.Text)
            Else
                MatchName = Trim(TxtNameFirst.Text)
            End If
        Else
            MatchName = Trim(TxtNameLast.Text)
        End If

        Call FixBadChrs(MatchName, False, False, False)

        Dim Bpix, Apix As String
        Bpix = MatchName

        ' OK stays True for every outcome except the re-edit choice.
        OK = True

        For Each foundPix As String In My.Computer.FileSystem.GetFiles(DirPhot)
            ' Only ".jpg" and ".JPG" endings are checked, so other casings are ignored.
            If foundPix.EndsWith(".jpg") = True Or foundPix.EndsWith(".JPG") = True Then
                Posa = LastSlash(foundPix)
                ' Apix is the file name after position Posa, with its last four characters (the
                ' ".jpg") removed.
                Apix = Mid(foundPix, Posa + 1, Len(foundPix) - Posa - 4)
                ' The prompt appears only when a photo carries the old name and the name has
                ' actually changed.
                If OldName = Apix AndAlso OldName <> Bpix Then  'apix is the filename of each image found
                    'oldname is the name as previously set
                    'bpix is the name as it is now typed in the name boxes
                    Msg_Text = "Name-change query ..."
                    Msg_Text = Msg_Text & "¦" & "This registered Pilot's name " & Invts & OldName & Invts &
                        " has changed to " & Invts & Bpix & Invts & ", but "
                    Msg_Text = Msg_Text & "¦" & "the original name " & OldName & " is linked to a photo in your DRARATIA photos folder.¦ "
                    Msg_Text = Msg_Text & "¦" & "Do you want to update the photo filename to be the same as the revised Pilots name?¦ "
                    Msg_Text = Msg_Text & "¦" & "Note that if " & OldName & " is registered in another contest file, then revising the"
                    Msg_Text = Msg_Text & "¦" & "photo filename will make it inaccessible to this Pilot in the other contest.¦ "
                    Msg_BtnTxt = "Update the filename¦Leave it unchanged¦Re-edit the Pilot's name"
                    Msg_BtnDlg = "YNA"
                    Msg_Type = "I"
                    ' Answers other than "Y" and "N" reach the final Else and cancel the edit.
                    Dim photorename As String = CStr(ShowMessage(Me))
                    If photorename = "Y" Then
                        Try
                            Dim newname As String = MatchName
                            Call FixBadChrs(newname, False, False, False)
                            ' RenameFile takes just the new file name, so the photo stays in the
                            ' same folder.
                            My.Computer.FileSystem.RenameFile(foundPix, newname & ".jpg")
                        Catch ex As Exception
                            Msg_Text = "No could do ..."
                            Msg_Text = Msg_Text & "¦" & "Can't change this JPG's filename - check that it's not locked by another application."
                            Msg_BtnTxt = "O"
                            Msg_BtnDlg = "Y"
                            Msg_Type = "I"
                            Call ShowMessage(Me)
                        End Try
                    ElseIf photorename = "N" Then

                    Else
                        OK = False
                    End If
                    ' Only the first matching photo is handled.
                    Exit For  'no point checking any further
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Saves pending changes, runs the import dialog and, if the dialog left OK set, drops
    ''' candidates whose names are already registered before importing the rest. The form's position
    ''' is restored after AdjustForm.
    ''' </summary>
    Private Sub Btn_ACROimport_Click(sender As Object, e As EventArgs) _
        Handles Toolstrip_ACROimport.Click, Menu_ACROimport.Click
        Dim Pv As Integer
        Dim orig As New Point(Location)
        If IsUpdated Then
            Msg_Text = "Some changes have been made ..."
            Msg_Text = Msg_Text & "¦" & "Your changes will be saved first."
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            Call ShowMessage(Me)
            Call SaveEverything(sender, e)
            Call SetIsUpdated(False)
        End If
        Btn_EditPilot.Enabled = False
        Frm_PilotImportDRARATIA.ShowDialog()
        If OK Then
            Call CheckForDuplications(Pv)
            ' Pv is the number of duplicates, and UBound(TxStore1, 2) is the number of candidates
            ' (column 0 is unused). Import therefore runs only if at least one candidate is new,
            ' so 5 candidates with 5 duplicates skips it.
            If Pv < UBound(TxStore1, 2) Then
                Call ImportACROpilots()
                PilotCount = LstV_Reg.Items.Count
                Call MultiAcRegs(sender, e)
                ' The import buffer is cleared only after an import has run.
                ReDim TxStore1(0, 0)
                Call SetIsUpdated(True)
            End If
            Call AdjustForm(Me, 129, LstV_Reg)
            Location = New Point(orig)
        End If
    End Sub

    ''' <summary>
    ''' Compares each candidate name in TxStore1 row 0 with every registered name, trimmed and
    ''' case-insensitively. A match overwrites the candidate's name with "Duplicate" and counts it
    ''' in Dupes.
    ''' </summary>
    Private Sub CheckForDuplications(ByRef Dupes As Integer)
        Dim Tnam, Pnam As String
        Dim Comm As String
        Dim Nmbr, Counter As Integer
        Comm = ""
        Dupes = 0
        For Nmbr = 1 To UBound(TxStore1, 2)
            Tnam = Trim(TxStore1(0, Nmbr))
            For Counter = 0 To LstV_Reg.Items.Count - 1
                Pnam = Trim(LstV_Reg.Items(Counter).SubItems(Lnam).Text)
                If LCase(Tnam) = LCase(Pnam) Then
                    Comm = Comm & "    " & Tnam & "¦"
                    TxStore1(0, Nmbr) = "Duplicate"
                    Dupes = Dupes + 1
                    Exit For
                End If
            Next Counter
        Next Nmbr
        If Comm > "" Then
            ' Comm holds each name followed by "¦". If the first "¦" comes before the last few
            ' characters, more than one name is listed. For the single entry "    Ann Lee¦" (12
            ' characters), the first "¦" is at 12, which is not below 10, so " is " is used.
            Nmbr = InStr(Comm, "¦")
            If Nmbr < Len(Comm) - 2 Then Tnam = "s are " Else Tnam = " is "
            Msg_Text = "Names duplicated ..."
            Msg_Text = Msg_Text & "¦" & "The following name" & Tnam & "already in your contest file and"
            Msg_Text = Msg_Text & "¦" & "will not be imported:"
            Msg_Text = Msg_Text & "¦" & "¦" & Comm
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            Call ShowMessage(Me)
        End If
    End Sub

    ''' <summary>
    ''' Runs ImportPilotData, then checks every level in the list against Levels and reports unknown
    ''' ones through ShowBadLevels.
    ''' </summary>
    Public Sub ImportACROpilots()
        Dim BadLvl As String = ""
        Dim Pv, Adj, Adv, Lno As Integer
        Dim Message, Plvl As String
        Message = "None"
        ' The Mid statement overwrites only the first character of Flags before PutxFlags is
        ' called.
        Mid(Flags, 1, 1) = "1"
        Call PutxFlags()    'force update flag to preserve NZ category flag
        SortBy = 1
        Lev2Used = False
        Call ImportPilotData(Message)

        Adj = 0
        Adv = 6

        ' Adv takes the values 6 and 8. The first pass checks level 1, the second (Adv > 7) checks
        ' level 2, and Adv reaching 10 ends the loop.
        Do
            For Pv = 0 To LstV_Reg.Items.Count - 1
                If Trim(LstV_Reg.Items(Pv).Text) > "" Then
                    Plvl = Trim(LstV_Reg.Items(Pv).SubItems(If(Adv > 7, Lvl2, Lvl1)).Text)
                    ' InStr is a substring test, so a level that appears anywhere inside Levels
                    ' counts as known.
                    If Plvl > "" And InStr(Levels, Plvl) < 1 Then   'oops!
                        Adj = Adj + 1
                        ' Lev2Used is set here only when a level-2 value is unknown.
                        If Adv > 7 Then Lev2Used = True
                        Lno = 1 : If Adv > 7 Then Lno = 2
                        BadLvl = BadLvl & "     " & "Pilot " & LstV_Reg.Items(Pv).Text &
                            "   " & "Level-" & Lno & "   " & Plvl & "   " & LstV_Reg.Items(Pv).SubItems(Lnam).Text & "¦"
                    End If
                End If
            Next Pv
            Adv = Adv + 2
        Loop Until Adv > 9

        If Adj > 0 Then Call ShowBadLevels(BadLvl)
        ' A Message other than "None" is read as a 1-based number, so "12" scrolls to row 11.
        If Message <> "None" Then LstV_Reg.EnsureVisible(Val(Message - 1))

        Call SetIsUpdated(True)
        ' The import form is closed here, after the checks.
        Frm_PilotImportDRARATIA.Close()
        Btn_EditPilot.Enabled = False
    End Sub

End Class
