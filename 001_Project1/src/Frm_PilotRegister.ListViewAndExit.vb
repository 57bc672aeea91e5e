' Loads the pilot register into the list view from the context text and keeps each pilot's BC code
' unique. It also runs the hover drop-down menus, copies and pastes aircraft details, and writes
' everything back on save or exit. On load, RefreshTheListView reads each pilotNNN_ field through
' GetX into a row. BCcodes then fills in missing codes and stores them with PutX, and the table is
' sorted and the longest name measured. Saving goes the other way: CheckPilotInfo sets the shared
' OK flag, SaveEverything writes every row back only when OK is True, and the close paths cancel
' or stay open when OK is False.
Option Strict Off

Imports VB = Microsoft.VisualBasic
Imports System.Drawing.Printing
Imports System.IO

Partial Public Class Frm_PilotRegister
    Inherits System.Windows.Forms.Form

#Region "Form global stuff only for the Pilot Register Form"


    ''' <summary>
    ''' Adds one row per pilot, starting at number 1 and stopping at the first number with no
    ''' "&lt;pilotNNN_" tag. For example, if pilot001_ and pilot002_ exist but pilot003_ does not,
    ''' two rows are added and PilotCount is then taken from the list's item count.
    ''' </summary>
    Private Sub RefreshTheListView(Sender As Object, e As EventArgs)

        Dim m, pnum, jnr, rook, mbr, cht, acfts, regs, dup, l1, l2, Fns, cds, cl, cns, act, bcs, GDPRs As String
        Dim rup As Integer
        Dim sel As ListViewItem
        Dim slist_selitems As ListView.SelectedListViewItemCollection = LstV_Reg.SelectedItems

        ' Keeps the index of the first selected row in Psel.
        If slist_selitems.Count > 0 Then Psel = slist_selitems.Item(0).Index

        If PilotCount = 0 Then ShowHelpPage(Name.ToString)
        ' Presets the next free pilot number. The loop overwrites it for each pilot, so afterwards
        ' it holds the last pilot read.
        PilotNumber = PilotCount + 1
        jnr = "" : rup = UBound(PilotRecs, 2)
        Dim lu As String = Mid$(Flags, 1, 1)        ' brake reporting after sort

        ' Sorting happens once at the end in SortTheTable, so no sorter should act while rows are
        ' being added.
        LstV_Reg.ListViewItemSorter = Nothing             ' stop the default sorter causing a crash
        LstV_Reg.BeginUpdate()                      ' make the listview work more efficiently

        Dim i As Integer = 1
        Do
            ' The key prefix is zero-padded, e.g. i = 7 gives "pilot007_".
            Dim istr As String = "pilot" & i.ToString.PadLeft(3, "0") & "_"
            ' InStr returns 0 when the tag is absent, which ends the loop.
            If InStr(DraratiaCtx, "<" & istr) < 1 Then PilotCount = LstV_Reg.Items.Count : Exit Do

            pnum = i.ToString.PadLeft(3, "0") : PilotNumber = i

            m = GetX(istr & "sex")
            ' Any value other than M or F is shown blank, and CheckPilotInfo later counts that as
            ' a missing sex.
            If m <> "M" AndAlso m <> "F" Then m = ""
            ' Names are cached by pilot number because SaveEverything writes them from
            ' Pname1/Pname2, not from the list view.
            Pname1(i) = GetX(istr & "name1")
            Pname2(i) = GetX(istr & "name2")
            Fns = Pname1(i) & " " & Pname2(i)

            jnr = GetX(istr & "junior")
            ' A stored Y shows as "Yes"; anything else shows as a single space. SaveEverything
            ' trims it and stores "N".
            If jnr = "Y" Then jnr = "Yes" Else jnr = " "

            If GetX(istr & "rookie") = "Y" Then rook = "Yes" Else rook = " "

            mbr = GetX(istr & "memb")
            cht = GetX(istr & "chap")
            acfts = GetX(istr & "actype")
            regs = GetX(istr & "acreg")

            dup = GetX(istr & "dupreg")

            l1 = GetX(istr & "lev1")
            Select Case GetX(istr & "hc1")
                Case "H" : cds = "H/C"
                Case "I" : cds = "Ind"
                Case Else : If l1 > "" Then cds = "Full" Else cds = ""
            End Select

            l2 = GetX(istr & "lev2")
            ' Same mapping for the second level. Only the first level's status is checked before
            ' saving.
            Select Case GetX(istr & "hc2")
                Case "H" : cl = "H/C"
                Case "I" : cl = "Ind"
                Case Else : If l2 > "" Then cl = "Full" Else cl = ""
            End Select

            cns = GetX(istr & "nat")
            ' Only "A" counts as active; every other value, including empty, shows "No".
            If GetX(istr & "active") = "A" Then act = "Yes" Else act = "No"
            bcs = GetX(istr & "bc")
            GDPRs = GetX(istr & "gdpr")
            ' Every value except "N", including empty, shows as "y". Because the shown text is
            ' saved back as is, an empty value is stored as "y" on the next save.
            If GDPRs <> "N" Then GDPRs = "y" Else GDPRs = "N"

            ' Subitems must be added in this order, because the column index fields (Lsex, Ljnr,
            ' Labc and the rest) used elsewhere depend on it.
            sel = LstV_Reg.Items.Add(pnum)      ' add a full row (with a pilot number) in Listview
            sel.SubItems.Add(m)                 ' next sub-field to the right ... for this new pilot 
            sel.SubItems.Add(Fns)
            sel.SubItems.Add(jnr)
            sel.SubItems.Add(rook)
            sel.SubItems.Add(mbr)
            sel.SubItems.Add(cht)
            sel.SubItems.Add(acfts)
            sel.SubItems.Add(regs)
            sel.SubItems.Add(dup)
            sel.SubItems.Add(l1)
            sel.SubItems.Add(cds)
            sel.SubItems.Add(l2)
            sel.SubItems.Add(cl)
            sel.SubItems.Add(cns)
            sel.SubItems.Add(act)
            sel.SubItems.Add(bcs)
            sel.SubItems.Add(GDPRs)

            If act = "No" Then                  ' show if the pilot has actively withdrawn from the competition
                sel.ForeColor = Color.Firebrick : sel.Font = FntSansSerif08i
            Else
                sel.ForeColor = Color.Black : sel.Font = FntSansSerif08r
            End If
            If act = "No" Then GoTo skipstp
            sel.ForeColor = Color.Black
skipstp:
            i += 1
        Loop
        LstV_Reg.EndUpdate()

        ' BCcodes needs the rows and PilotCount in place, so it runs after the loop and before
        ' sorting.
        BCcodes(Sender, e)
        ' Restores the first character of Flags saved before the load, so the sort sees its
        ' earlier value.
        Mid(Flags, 1, 1) = lu
        SortTheTable()
        GetMaxPnameLen()
        LstV_Reg.Refresh()
    End Sub

    ''' <summary>
    ''' Reads each row's pilot number from its first column and keeps the longest name length, then
    ''' adds 20%; a longest name of 50 gives 60. With no rows MxPlen stays 1, and PilotNumber is
    ''' left at the last row's number.
    ''' </summary>
    Private Sub GetMaxPnameLen()
        Dim pn, pnlen As Integer

        MxPlen = 1 : pn = 0
        If LstV_Reg.Items.Count > 0 Then
            Do
                PilotNumber = Val(LstV_Reg.Items(pn).Text)
                pnlen = GetPilotNameLen(PilotNumber)
                If pnlen > MxPlen Then MxPlen = pnlen
                pn += 1
            Loop Until pn > LstV_Reg.Items.Count - 1
            MxPlen *= 1.2
        End If
    End Sub


    ''' <summary>
    ''' FormBCcodes is indexed by pilot number. Existing codes are collected from the BC column,
    ''' each pilot still at 0 gets a random unused code, and rows whose cell is blank or "??" are
    ''' then updated on screen and in the store.
    ''' </summary>
    Private Sub BCcodes(sender As Object, e As EventArgs)
        Dim m As String
        Dim i, sd As Integer
        SetSeed(sd)
        Dim pn, cd As Integer
        Dim gen As New System.Random(sd)
        ' ReDim clears old codes and allows indexes 0 to PilotCount, so pilot numbers must not
        ' exceed PilotCount.
        ReDim FormBCcodes(PilotCount)
        For i = 0 To PilotCount - 1      ' check and fix and dup numbers
            m = Trim(LstV_Reg.Items(i).SubItems(Labc).Text)
            pn = Val(LstV_Reg.Items(i).Text)
            ' Val("??") is 0, so a "??" cell counts as unset and gets a new code.
            If m > "" Then FormBCcodes(pn) = Val(m)
        Next

        For i = 1 To PilotCount
            If FormBCcodes(i) = 0 Then
                Do
                    ' Random.Next(1, 999) returns 1 to 998, and the draw repeats while the value
                    ' is found in the array.
                    cd = gen.Next(1, 999)
                Loop While Array.IndexOf(FormBCcodes, cd) > 0     ' check that code ain't already in use
                FormBCcodes(i) = cd
            End If
        Next

        For i = 0 To PilotCount - 1      ' show any new or changes to BC codes
            m = Trim(LstV_Reg.Items(i).SubItems(Labc).Text)
            ' Cells that already hold a code keep it; only blank or "??" cells are replaced.
            If m = "" OrElse m = "??" Then              ' get pilot number and replace question marks with the true BC code
                pn = Val(LstV_Reg.Items(i).Text)    ' then save the code back to the file
                ' Codes are padded to three digits, e.g. 7 becomes "007", both on screen and in
                ' the store.
                LstV_Reg.Items(i).SubItems(Labc).Text = FormBCcodes(pn).ToString.PadLeft(3, "0")
                PutX("pilot" & pn.ToString.PadLeft(3, "0") & "_bc", FormBCcodes(pn).ToString.PadLeft(3, "0"))
            End If
        Next

    End Sub


    Private Sub Frm_PilotRegister_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Runs the level check once the form is visible, then clears Multi_Resets.
        CheckBadLevels() : Multi_Resets = False
    End Sub

    ''' <summary>
    ''' Fills the type combo with one entry per non-blank line of the file, each cut to 15
    ''' characters. For "Cub" CRLF "Pitts" (10 characters): cut = 3 gives "Cub", and n = 10 - 3 - 2
    ''' = 5 leaves "Pitts". Next there is no CRLF, so cut = 5, then n = -2 ends the loop.
    ''' </summary>
    Private Sub ACtypes_ComboFill()
        Combo_AcType.Items.Clear()
        Try
            Dim Alist$ = File.ReadAllText(DirSupp & "/draratia_actypes.txt")

            While True
                Dim toks, n As String
                Dim maxlen As Integer = Len(Alist)
                ' With no CRLF left, InStr gives 0 and cut becomes -1, so the whole remainder is
                ' taken as the last line.
                Dim cut As Integer = InStr(1, Alist, vbCrLf) - 1
                If cut < 0 Then cut = maxlen
                toks = Strings.Left(Alist, cut)
                If Trim(toks) > "" Then
                    If Len(toks) > 15 Then toks = Strings.Left(toks, 15)
                    Combo_AcType.Items.Add(toks)
                End If
                n = (Len(Alist) - cut - 2)
                If n > 0 Then Alist = Strings.Right(Alist, n) Else Exit While
            End While

        Catch ex As Exception
            ' Any exception while reading lands here, and the combo stays empty because it was
            ' cleared before the read.
            Msg_Text = "A vital file Is missing ..."
            Msg_Text &= "¦The file '" & DirSupp & "/draratia_actypes.txt' is missing or corrupt."
            Msg_Text &= "¦and the aeroplane types sub-menu will therefore be blank."
            Msg_Text &= "¦Please re-attach the source or re-install DRARATIA and try again."
            Msg_BtnTxt = "O" : Msg_BtnDlg = "Y" : Msg_Type = "C"
            ShowMessage(Me)
        End Try
    End Sub

    ''' <summary>
    ''' Wired to TextChanged, so typing a type, as well as picking one, enables Clear.
    ''' </summary>
    Private Sub Combo_AcType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Combo_AcType.TextChanged
        Btn_Clear.Enabled = True
    End Sub

    Private Sub Frm_PilotRegister_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        ' The footnote panel and the list height follow the form height, using fixed offsets of 75
        ' and 104 pixels.
        Pan_Footnotes.Location = New System.Drawing.Point(215, Me.Height - 75)
        LstV_Reg.Height = Me.Height - 104
    End Sub

    Private Sub AnyTime_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' HandleKeyDownResponse turns the key into an action name. "Dialog" passes the string
        ' "dialog" in place of the sender to Output_Print_Click.
        Dim ky As String = HandleKeyDownResponse(sender, e)
        Select Case ky
            Case "Preview" : Output_Preview_Click(sender, e)
            Case "Print" : Output_Print_Click(sender, e)
            Case "Dialog" : Output_Print_Click("dialog", e)
            Case "Help!" : ShowHelpPage(Name.ToString)
            Case Else : Exit Sub
        End Select
    End Sub
#End Region

#Region "Deal with boths lists (Save list and Output List)"

    ''' <summary>
    ''' On each mouse move over the close button, the menu texts and enablement are reset from
    ''' IsUpdated. The list is then shown if hidden, with a MouseLeave hook and the timer that
    ''' closes it. Save and Exit stays enabled in both states.
    ''' </summary>
    Private Sub ShowSaveList(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Btn_CloseForm.MouseMove
        ' listname.showitem.mouseleave does not seem to work, so hook into each of them manually
        Select Case IsUpdated
            Case True
                Menu_SaveStay.Enabled = True : Menu_DiscardExit.Enabled = True
                Menu_SaveStay.Text = "Save changes and Stay"
                Menu_SaveExit.Text = "Save changes and Exit"
                Menu_DiscardExit.Text = "Discard changes and Exit"
            Case False
                Menu_SaveStay.Enabled = False : Menu_DiscardExit.Enabled = False
                Menu_SaveStay.Text = "No changes made"
                Menu_SaveExit.Text = "Exit, nothing to Save"
                Menu_DiscardExit.Text = "No changes made"
        End Select

        ' Without this guard every mouse move would show the list again and add another MouseLeave
        ' handler.
        If SaveList.Visible Then Exit Sub
        SaveList.Show(Btn_CloseForm, 0, 0)
        AddHandler SaveList.MouseLeave, AddressOf HideSaveList
        Timer_DropList.Start()

    End Sub

    Private Sub HideSaveList(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Removing the handler lets the next show add exactly one again.
        RemoveHandler SaveList.MouseLeave, AddressOf HideSaveList
        SaveList.Hide() : Timer_DropList.Stop()
    End Sub

    Private Sub ShowOutputList(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Btn_Output.MouseMove

        ' listname.showitem.mouseleave does not seem to work, so hook into each of them manually
        If OutputList.Visible = True Then GoTo write

        OutputList.Show(Btn_Output, 0, 0)
        AddHandler OutputList.MouseLeave, AddressOf HideOutputList

' The timer restarts on every move, even when the list is already open.
write:
        Timer_DropList.Start()

    End Sub

    Private Sub HideOutputList(ByVal sender As Object, ByVal e As System.EventArgs)

        RemoveHandler OutputList.MouseLeave, AddressOf HideOutputList
        OutputList.Hide() : Timer_DropList.Stop()

    End Sub

    ''' <summary>
    ''' A list stays open while it is visible and the pointer is over it. Otherwise the timer stops
    ''' and both lists are hidden, and removing a handler that is not attached has no effect.
    ''' </summary>
    Private Sub Timer_DropList_Tick(sender As Object, e As EventArgs) Handles Timer_DropList.Tick
        CheckMousePos()     ' work around for listname.showitem.mouseleave not working properly
        If SaveList.Visible And Slist Then Exit Sub
        If OutputList.Visible And Olist Then Exit Sub
        Timer_DropList.Stop() : HideSaveList(sender, e) : HideOutputList(sender, e)
    End Sub

    Private Sub CheckMousePos()
        ' Slist and Olist are updated only for visible lists, so a hidden list keeps its last
        ' flag; the tick also checks Visible.
        If SaveList.Visible Then
            If SaveList.Bounds.Contains(Control.MousePosition) Then Slist = True Else Slist = False
        End If
        If OutputList.Visible Then
            If OutputList.Bounds.Contains(Control.MousePosition) Then Olist = True Else Olist = False
        End If
    End Sub

#End Region

#Region "Deal with copy & paste of aircraft details"

    Private Sub Btn_Copy_Click(sender As Object, e As EventArgs) Handles Btn_Copy.Click
        ' Stores the trimmed type and registration so they can be pasted into another pilot's
        ' details.
        CopyACtype = Trim(Combo_AcType.Text)
        CopyACreg = Trim(TxtAircraftReg.Text)
        Lab_ACcopy.Text = CopyACtype & " & " & CopyACreg
        Btn_Paste.Enabled = True
    End Sub

    Private Sub Btn_Paste_Click(sender As Object, e As EventArgs) Handles Btn_Paste.Click
        ' Setting the combo text raises its TextChanged handler, which enables Clear.
        Combo_AcType.Text = CopyACtype
        TxtAircraftReg.Text = CopyACreg
    End Sub

#End Region

#Region "Deal with exit (close the table)"

    Private Sub Txt_MemNo_TextChanged(sender As Object, e As EventArgs) Handles Txt_Chapter.TextChanged, Txt_MemNo.TextChanged
        Btn_Register.Enabled = True : Btn_Clear.Enabled = True
    End Sub

    Private Sub Menu_DiscardExit_Click(sender As Object, e As EventArgs) Handles Menu_DiscardExit.Click
        ' Asks through SaveUpdatesYN and saves when it returns True. IsUpdated is then cleared so
        ' FormIsClosing does not ask again during Close.
        If IsUpdated Then If SaveUpdatesYN() Then SaveEverything(sender, e)
        IsUpdated = False : Me.Close()
    End Sub

    ''' <summary>
    ''' Counts gaps per field across all rows. Type and registration gaps are non-vital and clear
    ''' noterm; the others are vital and clear nodata. Both flags start True, and OK becomes False
    ''' only when a vital gap exists.
    ''' </summary>
    Private Sub CheckPilotInfo(Sender As Object, e As EventArgs)
        Dim xx, n, nsex, njnr, nact, nt, acfts, nreg As Integer
        Dim atest(12) As String
        nsex = 0 : njnr = 0 : n = 0 : nt = 0 : acfts = 0 : nreg = 0 : nact = 0
        OK = True
        Dim noterm As Boolean = True, nodata As Boolean = True
        Msg_Text = ""

        For xx = 0 To LstV_Reg.Items.Count - 1     ' loop through every regsistered pilot
            If LstV_Reg.Items(xx).SubItems(Lsex).Text = "" Then nsex += 1 : nodata = False
            If LstV_Reg.Items(xx).SubItems(Lvl1).Text = "" Then njnr += 1 : nodata = False
            ' A level equal to LevelShort's first entry, or a team equal to TeamShort's first
            ' entry, counts as not set.
            If Array.IndexOf(LevelShort, LstV_Reg.Items(xx).SubItems(Lvl1).Text) = 0 Then njnr += 1 : nodata = False
            If Array.IndexOf(TeamShort, LstV_Reg.Items(xx).SubItems(Lnat).Text) = 0 Then nt += 1 : nodata = False
            If LstV_Reg.Items(xx).SubItems(Lhc1).Text = "" Then n += 1 : nodata = False
            If LstV_Reg.Items(xx).SubItems(Ltyp).Text = "" Then acfts += 1 : noterm = False
            ' A registration that is blank or holds only RegPrefix counts as missing.
            If LstV_Reg.Items(xx).SubItems(Lreg).Text = "" Or LstV_Reg.Items(xx).SubItems(Lreg).Text = RegPrefix Then nreg += 1 : noterm = False
            If LstV_Reg.Items(xx).SubItems(Lact).Text = "" Then nact += 1 : nodata = False
        Next

        If Not noterm Then ' pilots that have not been tidied up
            Msg_Text = "Some data is missing ..." : Msg_Text &= "¦The following items are not vital but do require your attention:¦"
            If acfts > 0 Then
                ' An "s" is added for counts above 1, e.g. 3 gives "Aircraft Type - 3 pilots".
                Msg_Text &= "¦   ●  Aircraft Type - " & acfts & " pilot" : If acfts > 1 Then Msg_Text &= "s"
            End If
            If nreg > 0 Then
                Msg_Text &= "¦   ●  Aircraft Registration - " & nreg & " pilot" : If nreg > 1 Then Msg_Text &= "s"
            End If
            Msg_Text &= "¦"
        End If

        If Not nodata Then  ' pilots that have not been fully tidied up  
            Msg_Text &= "¦These items are vital and must be resolved before you can Save" : Msg_Text &= "¦this table of Pilot details:¦"
            If nsex > 0 Then
                Msg_Text &= "¦   ●  Male or Female - " & nsex & " pilot" : If nsex > 1 Then Msg_Text &= "s"
            End If
            If njnr > 0 Then
                Msg_Text &= "¦   ●  Flying Level - " & njnr & " pilot" : If njnr > 1 Then Msg_Text &= "s"
            End If
            If n > 0 Then
                Msg_Text &= "¦   ●  Full or H/C Status - " & n & " pilot" : If n > 1 Then Msg_Text &= "s"
            End If
            If nact > 0 Then
                Msg_Text &= "¦   ●  Active or Not - " & nact & " pilot" : If nact > 1 Then Msg_Text &= "s"
            End If
            If nt > 0 Then
                Msg_Text &= "¦   ●  Team not recognised - " & nt & " pilot" : If nt > 1 Then Msg_Text &= "s"
            End If
            OK = False
        End If

        ' The message is shown for non-vital gaps too, but only vital gaps block the save.
        If Msg_Text > "" Then
            Msg_Text &= "¦" : Msg_Text &= "¦Please review and fix all these issues, then try again."
            Msg_BtnTxt = "O" : Msg_BtnDlg = "Y" : Msg_Type = "E"
            ShowMessage(Me)
        End If

    End Sub

    Private Sub SaveUpdatesAndClose(Sender As Object, e As EventArgs) Handles Ctx_CloseForm.Click, Menu_SaveExit.Click

        ' In this one-line If, the OK test runs only when something was saved; a failed check
        ' keeps the form open.
        If IsUpdated Then SaveEverything(Sender, e) : If Not OK Then Exit Sub
        SetIsUpdated(False) : Me.Close()
    End Sub

    ''' <summary>
    ''' The order matters: registrations are checked first, then the data, and codes are assigned
    ''' only when saving will go ahead. With no rows nothing is written and OK keeps its previous
    ''' value.
    ''' </summary>
    Private Sub SaveEverything(Sender As Object, e As EventArgs) Handles Menu_SaveStay.Click
        Dim cd, gdp, padj, jnr, rook, mControl As String
        Dim h As Integer, x As ListViewItem

        PilotCount = LstV_Reg.Items.Count           ' list view gets the pilot number too
        If PilotCount = 0 Then Exit Sub
        MultiAcRegs(Sender, e)

        CheckPilotInfo(Sender, e)
        If Not OK Then Exit Sub
        BCcodes(Sender, e)

        For h = 0 To PilotCount - 1 Step 1
            x = LstV_Reg.Items(h)
            PilotNumber = Val(x.Text)
            ' The key uses the row's first column, so it depends on that text being the
            ' zero-padded number, e.g. "pilot007_".
            mControl = "pilot" & x.Text & "_"
            PutX(mControl & "name1", Pname1(PilotNumber))
            PutX(mControl & "name2", Pname2(PilotNumber))
            PutX(mControl & "sex", x.SubItems(Lsex).Text)
            jnr = Trim(x.SubItems(Ljnr).Text)
            If jnr = "Yes" Then cd = "Y" Else cd = "N"
            PutX(mControl & "junior", cd)

            rook = Trim(x.SubItems(Lrok).Text)
            If rook = "Yes" Then cd = "Y" Else cd = "N"
            PutX(mControl & "rookie", cd)

            PutX(mControl & "memb", Trim(x.SubItems(Lmem).Text))
            PutX(mControl & "chap", Trim(x.SubItems(Lchp).Text))
            PutX(mControl & "actype", Trim(x.SubItems(Ltyp).Text))
            PutX(mControl & "acreg", Trim(x.SubItems(Lreg).Text))
            PutX(mControl & "lev1", x.SubItems(Lvl1).Text)

            cd = x.SubItems(Lhc1).Text
            ' The reverse of the load mapping: "Full", blank and any other text are all stored as
            ' "N".
            Select Case cd
                Case "H/C" : cd = "H"
                Case "Ind" : cd = "I"
                Case Else : cd = "N"
            End Select
            PutX(mControl & "hc1", cd)

            PutX(mControl & "lev2", x.SubItems(Lvl2).Text)

            cd = x.SubItems(Lhc2).Text
            Select Case cd
                Case "H/C" : cd = "H"
                Case "Ind" : cd = "I"
                Case Else : cd = "N"
            End Select
            PutX(mControl & "hc2", cd)

            PutX(mControl & "nat", Trim(x.SubItems(Lnat).Text))

            cd = x.SubItems(Lact).Text
            If cd = "Yes" Then cd = "A" Else cd = "N"
            PutX(mControl & "active", cd)
            PutX(mControl & "bc", Trim(x.SubItems(Labc).Text))
            PutX(mControl & "dupreg", x.SubItems(Lmul).Text)

            gdp = x.SubItems(Lgdp).Text
            PutX(mControl & "gdpr", gdp)

            ' This field is not in the list; it is re-read, and any non-numeric value is stored as
            ' empty.
            padj = Trim(GetX(mControl & "perfadj"))
            If Not IsNumeric(padj) Then padj = ""
            PutX(mControl & "perfadj", padj)

        Next

        ' Writes the store to file once, after every PutX for every row.
        SaveCtxFile()

        For i As Integer = 0 To LstV_Reg.Items.Count - 1
            ' Resets every row's background to Ivory.
            LstV_Reg.Items(i).BackColor = Color.Ivory
        Next

        Frm_MainForm.TextPilotsEntered.Text = PilotCount
        SetIsUpdated(False)

    End Sub

    Private Sub FormIsClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If IsUpdated Then
            ' Runs the level check before asking whether to save.
            Call CheckBadLevels()

            ' If the save is refused by the checks, closing is cancelled and the form stays open.
            If SaveUpdatesYN() Then SaveEverything(sender, e) : If Not OK Then e.Cancel = True : Exit Sub
        End If
        ' Stores the form height, then resets the main form's menus for an open file.
        PutFormHeight(Name, Height)
        Frm_MainForm.SetMainMenus_FileOpen(sender, e, True)
    End Sub

#End Region

End Class
