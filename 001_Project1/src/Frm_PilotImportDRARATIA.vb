' Lets the user pick another contest file, lists its pilots, and copies the chosen ones into the
' shared TxStore1 array for the calling form. Load gets a path from Frm_ContestFileExplore through
' the shared CopyString and OK values. It then parses either a ".ctf" file of 100-character
' records or a ".ctx" file of keyed values into ListView rows of eleven columns. Selection changes
' enable Import and Clear. Import fills TxStore1 and sets OK to True before closing. Column clicks
' store a sort code in the shared Flags string and re-sort the list.
Option Explicit On

Public Class Frm_PilotImportDRARATIA

    ''' <summary>
    ''' CurrContest keeps the main form's file name, and ImptContest takes the contest name from a
    ''' ctf "A001" record for the window title.
    ''' </summary>
    Friend CurrContest, ImptContest As String
    Friend ItemsSelected() As String
    Private Sub Frm_PilotImport_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim fnum As Integer
        ' Shrinking TxStore1 to a single element drops any earlier import, so a cancelled or
        ' refused load leaves nothing for the caller to copy.
        ReDim TxStore1(0, 0)
        CurrContest = Frm_MainForm.TextFilename.Text

        GetFileLocs()
        Frm_ContestFileExplore.ShowDialog()
        ' The explorer dialog reports a cancel through the shared OK flag.
        If OK = False Then
            Me.Close()
            Exit Sub
        End If

        LocateForm(CType(Me, System.Windows.Forms.Form), Xloc, 70, Yloc, 35)

        HdrStrip_1.Text = "  Pilots in: " & CopyString

        Dim Typ, ltf, nxt As String

        ' A blank path closes the form before ReadAllText is reached.
        If Trim(CopyString) = "" Then
            Me.Close()
        Else
            Dim Chkz As String
            Chkz = "" ' Declare Chkz and initialise to nothing.

            txfi = IO.File.ReadAllText(CopyString)

            ' The last three characters, lowercased, pick the parser, so "Event.CTF" and
            ' "event.ctf" both take the ctf branch.
            Typ = LCase(Strings.Right(CopyString, 3))

            '===============================================================
            If Typ = "ctf" Then
                txfi = IO.File.ReadAllText(CopyString)
                Dim lngCtx As Long
                lngCtx = FileLen(CopyString)
                LstV_PltList.BeginUpdate()
                ' CInt rounds to even, so a 1050-byte file gives CInt(10.5) = 10 records. Because
                ' q starts at 1, the first 100-character block is never read.
                Dim numitems As Integer = CInt(lngCtx / 100)
                For q As Integer = 1 To numitems
                    ' For q = 1 this takes characters 101 to 200.
                    nxt = Mid(txfi, 1 + (q * 100), 100)
                    ' Pilot records start with "P". Columns are filled in the same order as the
                    ' ctx branch: name, sex, junior, rookie, membership, license or chapter, type,
                    ' registration, level 1, level 2 and nation.
                    If nxt.StartsWith("P") Then
                        Dim ltmp As ListViewItem = LstV_PltList.Items.Add(CStr(GetPnameForDisplay(nxt)))
                        Chkz = Mid(nxt, 70, 1)
                        ' Any sex character other than "F", a blank included, is shown as "M".
                        If Chkz <> "F" Then Chkz = "M"
                        ltmp.SubItems.Add(Chkz)
                        ' Junior and rookie are left as single spaces, which Import trims to empty
                        ' strings.
                        ltmp.SubItems.Add(" ")
                        ltmp.SubItems.Add(" ")
                        ltmp.SubItems.Add(Mid(nxt, 71, 6))
                        ltmp.SubItems.Add(Mid(nxt, 77, 8))
                        ltmp.SubItems.Add(Mid(nxt, 42, 15))
                        ltmp.SubItems.Add(Mid(nxt, 57, 10))
                        ltmp.SubItems.Add(Mid(nxt, 5, 3))
                        ltmp.SubItems.Add(Mid(nxt, 8, 3))
                        ltmp.SubItems.Add(Mid(nxt, 39, 3))
                    End If
                    ' The contest name sits in characters 37 to 68 and is trimmed.
                    If Mid(nxt, 1, 4) = "A001" Then
                        ImptContest = Trim(Mid(nxt, 37, 32))
                        Me.Text = "   Find and Import Pilots details from " & ImptContest
                    End If
                Next q
                LstV_PltList.EndUpdate()
                '===============================================================
            ElseIf Typ = "ctx" Then
                Dim cntr As Integer
                cntr = 1
                Do
                    ' For cntr = 7 the key prefix is "pilot007_". The loop stops at the first
                    ' number with no key, so pilots numbered after a gap are not listed.
                    Dim pstr As String = "pilot" & cntr.ToString.PadLeft(3, "0"c) & "_"

                    If InStr(txfi, pstr) < 1 Then
                        Exit Do
                    End If

                    ' The name column joins the name1 and name2 values with one space. Every other
                    ' column is the GetFx result for the matching key.
                    Dim ltmp As ListViewItem = LstV_PltList.Items.Add(GetFx(pstr & "name1", txfi) & " " & GetFx(pstr & "name2", txfi))
                    ltmp.SubItems.Add(GetFx(pstr & "sex", txfi))
                    ltmp.SubItems.Add(GetFx(pstr & "junior", txfi))
                    ltmp.SubItems.Add(GetFx(pstr & "rookie", txfi))
                    ltmp.SubItems.Add(GetFx(pstr & "memb", txfi))
                    ltmp.SubItems.Add(GetFx(pstr & "chap", txfi))
                    ltmp.SubItems.Add(GetFx(pstr & "actype", txfi))
                    ltmp.SubItems.Add(GetFx(pstr & "acreg", txfi))
                    ltmp.SubItems.Add(GetFx(pstr & "lev1", txfi))
                    ltmp.SubItems.Add(GetFx(pstr & "lev2", txfi))
                    ltmp.SubItems.Add(GetFx(pstr & "nat", txfi))
                    cntr = cntr + 1
                Loop
                '===============================================================
            Else
                Msg_Text = "No no no!"
                Msg_Text = Msg_Text & "¦You can't import from a different sort of file."
                Msg_BtnTxt = "O"
                Msg_BtnDlg = "Y"
                Msg_Type = "I"
                ShowMessage(Me)
                Me.Close()
                Frm_PilotRegister.Focus()
                ' OK is set to False so the caller treats a refused file type the same way as a
                ' cancel.
                OK = False
                Exit Sub
            End If
            '===============================================================

            GetxFlags()
            ' The first character of Flags holds the sort choice. It is saved with PutxFlags
            ' before sorting, so the choice persists after this form closes.
            Mid(Flags, 1, 1) = "2"
            SortBy = 2
            PutxFlags()
            SortByColumn()
        End If

        Btn_Import.Enabled = False
        Btn_Clear.Enabled = False
        Lab_SelectedCount.Text = ""
        SetTheHeaderStripColours(Me)					'Required to set the ColTheme.

        ' When character 32 of Flags is "C", column 5 is headed "Chapter"; otherwise it is headed
        ' "License". Import stores that column in TxStore1 row 5 either way.
        ltf = Mid(Flags, 32, 1)
        If ltf <> "C" Then
            LstV_PltList.Columns(5).Text = "License"
        Else
            LstV_PltList.Columns(5).Text = "Chapter"
        End If

        ' OK is reset after loading, so closing the form without Import reports that nothing was
        ' imported. Only Btn_Import_Click sets OK to True.
        OK = False

    End Sub

    ''' <summary>
    ''' This runs on every selection change. The buttons are enabled only while at least one row is
    ''' selected, and the label then shows, for example, "3 selected".
    ''' </summary>
    Private Sub LstV_Imp_Click(sender As System.Object, e As System.EventArgs) Handles LstV_PltList.ItemSelectionChanged
        Lab_SelectedCount.Text = ""
        Btn_Import.Enabled = False
        Btn_Clear.Enabled = False

        Dim Contestant_Selected As Integer
        Contestant_Selected = LstV_PltList.SelectedItems.Count
        If Contestant_Selected > 0 Then
            Lab_SelectedCount.Text = CStr(LstV_PltList.SelectedItems.Count) & " selected"
            Btn_Import.Enabled = True
            Btn_Clear.Enabled = True
        End If

    End Sub

    Private Sub Btn_Clear_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Clear.Click
        For q As Integer = 0 To LstV_PltList.Items.Count - 1
            ' Each deselection also raises ItemSelectionChanged and runs LstV_Imp_Click.
            LstV_PltList.Items.Item(q).Selected = False
        Next
        Btn_Import.Enabled = False
        Btn_Clear.Enabled = False
        Lab_SelectedCount.Text = ""
    End Sub

    Private Sub Btn_Import_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Import.Click
        Dim i, addcntr As Integer
        addcntr = 0
        ' TxStore1 is indexed (field, pilot), and pilots start at index 1. It is first sized for
        ' every row, and then ReDim Preserve trims the last dimension, which is the only one
        ' Preserve can change. With 3 of 20 rows selected it goes from 12 by 21 to 12 by 4.
        ReDim TxStore1(11, LstV_PltList.Items.Count)

        addcntr = 0
        For i = 0 To LstV_PltList.Items.Count - 1     						'This simply runs through the listview, and whenever a Pilot is selected it adds the Pilot.
            If LstV_PltList.Items.Item(i).Selected = True Then					'Check for Pilots selected.
                addcntr = addcntr + 1
                TxStore1(00, addcntr) = Trim(LstV_PltList.Items.Item(i).Text) 					'TOT Pilot nme.
                TxStore1(01, addcntr) = Trim(LstV_PltList.Items.Item(i).SubItems.Item(1).Text)			'M/F.
                TxStore1(02, addcntr) = Trim(LstV_PltList.Items.Item(i).SubItems.Item(2).Text)			'Juniors.
                TxStore1(03, addcntr) = Trim(LstV_PltList.Items.Item(i).SubItems.Item(3).Text)			'Rookies.
                TxStore1(04, addcntr) = Trim(LstV_PltList.Items.Item(i).SubItems.Item(4).Text)			'Membership no.
                TxStore1(05, addcntr) = Trim(LstV_PltList.Items.Item(i).SubItems.Item(5).Text)			'License or Chapter.
                TxStore1(06, addcntr) = Trim(LstV_PltList.Items.Item(i).SubItems.Item(6).Text)			'Type.
                TxStore1(07, addcntr) = Trim(LstV_PltList.Items.Item(i).SubItems.Item(7).Text)			'Registration.
                TxStore1(08, addcntr) = Trim(LstV_PltList.Items.Item(i).SubItems.Item(8).Text)			'Level 1.
                TxStore1(09, addcntr) = Trim(LstV_PltList.Items.Item(i).SubItems.Item(9).Text)			'Level 2.
                TxStore1(10, addcntr) = Trim(LstV_PltList.Items.Item(i).SubItems.Item(10).Text)			'Nat/Team.
                ' Row 11 is set to "y" for every imported pilot.
                TxStore1(11, addcntr) = "y"									'This is for a console display and assumes that all imported are shown and sorted alphabetically.
            End If
        Next

        ReDim Preserve TxStore1(11, addcntr)

        OK = True
        Me.Close()
    End Sub

    Private Sub LstV_PltList_ColumnClicked(sender As System.Object, e As System.Windows.Forms.ColumnClickEventArgs) Handles LstV_PltList.ColumnClick

        GetxFlags()
        ' Each clicked column maps to a Flags code and a SortBy value. Junior and Rookie both give
        ' SortBy 2. Column 10 keeps SortBy = 10 and leaves Flags unchanged.
        SortBy = e.Column
        Select Case SortBy
            Case 0					'Names
                Mid(Flags, 1, 1) = "2"
                SortBy = 0
            Case 1					'Sex.
                Mid(Flags, 1, 1) = "7"
                SortBy = 1
            Case 2					'Junior.
                Mid(Flags, 1, 1) = "3"
                SortBy = 2
            Case 3					'Rookie.
                Mid(Flags, 1, 1) = "8"
                SortBy = 2
            Case 4					'Membership no.
                Mid(Flags, 1, 1) = "9"
                SortBy = 3
            Case 5					'License or Chapter.
                Mid(Flags, 1, 1) = "A"
                SortBy = 4
            Case 6					'Type.
                Mid(Flags, 1, 1) = "4"
                SortBy = 5
            Case 7					'Reg.
                Mid(Flags, 1, 1) = "5"
                SortBy = 6
            Case 8					'Level 1
                Mid(Flags, 1, 1) = "C"
                SortBy = 7
            Case 9					'Level 2.
                Mid(Flags, 1, 1) = "6"
                SortBy = 8
            Case Else

        End Select
        PutxFlags()
        SortByColumn()

    End Sub

    Private Sub SortByColumn()

        LstV_PltList.BeginUpdate()
        LstV_PltList.Sorting = Windows.Forms.SortOrder.Ascending
        ' Assigning ListViewItemSorter makes the ListView sort straight away, so a new instance
        ' forces a re-sort on every call.
        LstV_PltList.ListViewItemSorter = New LvSortCol_AllText		'This re-uses the usual sort program but makes a new call using a different class definition.
        LstV_PltList.EndUpdate()

    End Sub

    Private Sub AnyTime_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Dim ButtonName As String
        ButtonName = HandleKeyDownResponse(sender, e)

        ' Only the "Help!" result from HandleKeyDownResponse is acted on.
        Select Case ButtonName
            Case Is = "Help!"
                ShowHelpPage(Me.Name.ToString)
            Case Else

        End Select
    End Sub

    Private Sub Help_Click(sender As System.Object, e As System.EventArgs) Handles Pbx_Help.Click
        ShowHelpPage(Me.Name.ToString)
    End Sub

    ''' <summary>
    ''' TxStore1 is already filled before Close is called, so emptying the list here does not touch
    ''' the imported data.
    ''' </summary>
    Private Sub Frm_PilotImport_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim Enteredit As Integer
        Enteredit = LstV_PltList.Items.Count
        If Enteredit > 0 Then
            Btn_Clear_Click(sender, e)
            Dim q As Integer
            For q = 0 To Enteredit - 1
                ' Index 0 is removed each time because the list shrinks after every Remove.
                LstV_PltList.Items.Item(0).Remove()
            Next q
        End If
    End Sub
End Class
