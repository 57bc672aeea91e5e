' Builds the pilot-register report as a text grid and saves it as a tab-separated file.
' Build_RegDat2 sorts the list view rows by their level-1 code and regroups them into RegDat2 in
' the order of LevelShort(1) to LevelShort(12), with unmatched rows last. TableRepData calls it,
' then fills the shared OutBlk grid, indexed (column, row), with a header, a heading at each level
' change, one row per pilot and a footer. Output_CSV_Click runs TableRepData, joins OutBlk into
' tab-separated lines and writes them to a file the user picks, remembering its folder in
' WorkFolder.
Option Strict Off
Option Explicit On
Imports System.Drawing.Printing
Partial Public Class Frm_PilotRegister
	Inherits System.Windows.Forms.Form

	Private Sub Build_RegDat2()

'   Sub to create a sorted (by level) list of pilots in RegDat2
'   --- as used in the both the view function and the report.

'   N.B. We use "OutBlk" as a common storage area in this sub.

		Dim i, j As Integer
		Dim Str00, Str01 As String
		' Column 0 holds the row's list view index as a string and column 1 its level-1 text, so
		' the two stay paired through the sort.
		ReDim OutBlk(LstV_Reg.Items.Count - 1, 1)
		For i = 0 To LstV_Reg.Items.Count - 1
			OutBlk(i, 0) = CStr(i)
			OutBlk(i, 1) = LstV_Reg.Items(i).SubItems(Lvl1).Text
		Next
		Dim CHANGE As Boolean
SORT:
		' CHANGE stays True only on a pass with no swap. The sort only swaps on ">", so equal
		' levels keep their list view order: "S","B","S" ends as "B","S","S" with the two "S" rows
		' in their original order.
		CHANGE = True
		For i = 0 To LstV_Reg.Items.Count - 2
			If OutBlk(i, 1) > OutBlk(i + 1, 1) Then
				Str00 = OutBlk(i, 0)
				Str01 = OutBlk(i, 1)
				OutBlk(i, 0) = OutBlk(i + 1, 0)
				OutBlk(i, 1) = OutBlk(i + 1, 1)
				OutBlk(i + 1, 0) = Str00
				OutBlk(i + 1, 1) = Str01
				CHANGE = False
			End If
		Next
		If CHANGE = False Then GoTo SORT
		ReDim RegDat2(LstV_Reg.Items.Count - 1, 1)
		Dim MAX As Integer
		MAX = 0 : i = 1
		' Each matched row is copied to the next free RegDat2 row (MAX) and blanked in OutBlk, so
		' it can't match again or fall into the final loop. Empty LevelShort entries are skipped.
		Do
			For j = 0 To UBound(OutBlk)
				If OutBlk(j, 1) = LevelShort(i) And LevelShort(i) <> "" Then
					RegDat2(MAX, 0) = OutBlk(j, 0)
					RegDat2(MAX, 1) = OutBlk(j, 1)
					OutBlk(j, 0) = ""
					OutBlk(j, 1) = ""
					MAX = MAX + 1
				End If
			Next
			i = i + 1
		Loop Until i > 12
		'A final loop for any unrecognised strings, (Flys?)
		For j = 0 To UBound(OutBlk)
			' Only rows still holding an index string match no known level. Their level text is
			' kept inside the "Not found!" marker.
			If OutBlk(j, 0) > "" Then
				RegDat2(MAX, 0) = OutBlk(j, 0)
				RegDat2(MAX, 1) = "Not found! (" & OutBlk(j, 1) & ")"
				MAX = MAX + 1
			End If
		Next
		' Build_RegDat2 leaves OutBlk small, so TableRepData must call it before sizing OutBlk for
		' the report.
		ReDim OutBlk(1, 1)

	End Sub

	Private Sub TableRepData()

'   (1) Get the Sorted Reg'n list into pilot's reg. Order:
'   - - - - - - - - - - - - - - - - - - - - - - - - - - -

		Dim i, j, k, Nmem, Nchp As Integer
		Dim Str00, Str01, Str02 As String

		CheckPilotNumberMsg()
		If Not OK Then Close() : Exit Sub

'   Set up options

		If Mid(Flags, 44, 1) = "Y" Then i = 0
		' Nmem and Nchp become 1 if any row has a membership or Lchp entry. Each adds a column,
		' and every later column shifts right by Nmem + Nchp. With both set and i = 0, "A/c type"
		' lands in column 7, and with neither it lands in column 5.
		For j = 0 To LstV_Reg.Items.Count - 1
			If Trim(LstV_Reg.Items(j).SubItems(Lmem).Text) > "" Then Nmem = 1
			If Trim(LstV_Reg.Items(j).SubItems(Lchp).Text) > "" Then Nchp = 1
			If Nmem + Nchp = 2 Then Exit For
		Next j

' Create a sorted (by level) list of pilots in reg. order:

		Build_RegDat2()

'   Now get the normal report details

		ReDim OutBlk(15, 250)

		OutBlk(0, 0) = RepNameUsr
		OutBlk(0, 1) = NameEvent & ", " & NameAirfield
		OutBlk(0, 3) = "Organising Club:"
		OutBlk(2, 3) = NameClub
		OutBlk(0, 4) = "Contest date:"
		OutBlk(2, 4) = NameDateRange

		' With Flags position 70 set to "Y", the confidential line takes row 5 and the first level
		' heading moves from row 6 to row 7.
		If Mid(Flags, 70, 1) = "Y" Then
			OutBlk(0, 5) = "SCORING OFFICE COPY - STRICTLY CONFIDENTIAL"
			j = 7
		Else
			j = 6
		End If
		' Lv1 holds the level of the current group, so a heading is written only when the level
		' changes.
		k = Val(RegDat2(0, 0))
		Lv1 = LstV_Reg.Items(k).SubItems(Lvl1).Text : Level = Lv1
		LevShToLong(Level)
		OutBlk(0, j) = Level

		j = j + 1 : Rp = 0

		OutBlk(i, j) = "Pno"
		OutBlk(i + 1, j) = "Pilot name"
		OutBlk(i + 2, j) = "M/F"
		OutBlk(i + 3, j) = "Junior"
		OutBlk(i + 4, j) = "Rookie"

		If Nmem > 0 Then OutBlk(i + 4 + Nmem, j) = "Memb.#"
		If Nchp > 0 Then OutBlk(i + 4 + Nmem + Nchp, j) = "Region"

		OutBlk(i + 5 + Nmem + Nchp, j) = "A/c type"
		OutBlk(i + 6 + Nmem + Nchp, j) = "A/c Reg'n"
		OutBlk(i + 7 + Nmem + Nchp, j) = "Active?"
		OutBlk(i + 8 + Nmem + Nchp, j) = "Level-1"
		OutBlk(i + 9 + Nmem + Nchp, j) = "Status-1"
		OutBlk(i + 10 + Nmem + Nchp, j) = "Team"
		OutBlk(i + 11 + Nmem + Nchp, j) = "Level-2"
		OutBlk(i + 12 + Nmem + Nchp, j) = "Status-2"
		OutBlk(i + 13 + Nmem + Nchp, j) = "ID №"
		j = j + 1
		Do
			k = Val(RegDat2(Rp, 0))
			Level = LstV_Reg.Items(k).SubItems(Lvl1).Text
			' A level change leaves one blank row before its heading.
			If Lv1 <> Level Then
				Lv1 = Level
				LevShToLong(Level)
				j = j + 1
				OutBlk(0, j) = Level
				j = j + 1
			End If
			' Withdrawn pilots are left out when Flags position 60 is "N". The jump skips the row
			' increment, so no blank row is left.
			If LstV_Reg.Items(k).SubItems(Lact).Text = "No" And Mid(Flags, 60, 1) = "N" Then GoTo AC_FINI
			Str01 = Trim(LstV_Reg.Items(k).Text)
			OutBlk(i + 0, j) = Str01
			Str01 = Trim(LstV_Reg.Items(k).SubItems(Lnam).Text)
			OutBlk(i + 1, j) = Str01
			Str01 = Trim(LstV_Reg.Items(k).SubItems(Lsex).Text).PadLeft(2)
			OutBlk(i + 2, j) = Str01
			Str01 = Trim(LstV_Reg.Items(k).SubItems(Ljnr).Text)
			OutBlk(i + 3, j) = Str01
			Str01 = Trim(LstV_Reg.Items(k).SubItems(Lrok).Text)
			OutBlk(i + 4, j) = Str01
			If Nmem > 0 Then
				Str01 = Trim(LstV_Reg.Items(k).SubItems(Lmem).Text)
				OutBlk(i + 4 + Nmem, j) = Str01
			End If
			If Nchp > 0 Then
				Str01 = Trim(LstV_Reg.Items(k).SubItems(Lchp).Text)
				OutBlk(i + 4 + Nmem + Nchp, j) = Str01
			End If
			Str01 = Trim(LstV_Reg.Items(k).SubItems(Ltyp).Text)
			OutBlk(i + 5 + Nmem + Nchp, j) = Str01
			Str01 = Trim(LstV_Reg.Items(k).SubItems(Lreg).Text)
			OutBlk(i + 6 + Nmem + Nchp, j) = Str01
			Str02 = LstV_Reg.Items(k).SubItems(Lact).Text
			If Str02 = "Yes" Then Str01 = "Active" Else Str01 = "Withdrawn"
			OutBlk(i + 7 + Nmem + Nchp, j) = Str01

			Str01 = Trim(LstV_Reg.Items(k).SubItems(Lvl1).Text)
			LevShToLong(Str01)
			If Trim(Str01) = "" Then Str01 = "  -"
			OutBlk(i + 8 + Nmem + Nchp, j) = Str01
			Str02 = Trim(LstV_Reg.Items(k).SubItems(Lhc1).Text)
			' Only "H/C" and "Ind" are shown as they are. Anything else, including empty text,
			' shows as "Full".
			If Str02 = "H/C" Or Str02 = "Ind" Then Str01 = "  " & Str02 Else Str01 = "  Full"
			OutBlk(i + 9 + Nmem + Nchp, j) = Str01

			Str00 = Trim(LstV_Reg.Items(k).SubItems(Lnat).Text)
			If Str00 = "" Then Str00 = "  -"
			OutBlk(i + 10 + Nmem + Nchp, j) = Str00

			Str01 = Trim(LstV_Reg.Items(k).SubItems(Lvl2).Text)
			LevShToLong(Str01)
			If Trim(Str01) = "???" Then Str01 = "  -"
			OutBlk(i + 11 + Nmem + Nchp, j) = Str01
			' A level-2 of "???" becomes "  -", which fails this comparison, so Status-2 also
			' shows "  -".
			If Str01 > "  -" Then
				Str02 = Trim(LstV_Reg.Items(k).SubItems(Lhc2).Text)
				If Str02 = "H/C" Or Str02 = "Ind" Then Str01 = "  " & Str02 Else Str01 = "  Full"
			End If
			OutBlk(i + 12 + Nmem + Nchp, j) = Str01

			Str01 = Trim(LstV_Reg.Items(k).SubItems(Labc).Text)
			OutBlk(i + 13 + Nmem + Nchp, j) = Str01

			j = j + 1
AC_FINI:

			Rp += 1

		Loop Until Rp > UBound(RegDat2)

		'Now add the footer message to the bottom of the text table:

		CalcType = "" : FooterType = 2 : FooterBuild("")
		' j already points at the empty row after the last pilot, so the footer follows one blank
		' row.
		j = j + 1 : OutBlk(0, j) = FootLine(2)
		j = j + 1 : OutBlk(0, j) = FootLine(3)

		' Preserve may only resize the last dimension, which here is the row count. The grid is
		' cut to the used rows plus two blank ones.
		ReDim Preserve OutBlk(15, j + 2)

	End Sub

    Private Sub Output_CSV_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripMenuItemCSV.Click, Menu_CSV.Click, OutputCSV.Click

        Dim i, j As Integer
        Dim ResString, FName As String

        ReviewReportTitle("admin_txtpilotreg")
        SetOutputTitleText(Menu_TitleEdit)
        If Not OK Then Exit Sub
        TableRepData()
        ' A failure here closes the form rather than just skipping the export.
        If Not OK Then Close() : Exit Sub
        ResString = ""
        ' The outer loop walks rows and the inner loop walks columns. Each of the 16 cells is
        ' followed by TAB, so every line ends with a tab.
        For i = 0 To UBound(OutBlk, 2)
            For j = 0 To UBound(OutBlk, 1)
                ResString &= OutBlk(j, i) & TAB
            Next j
            ResString &= vbCrLf
        Next
        Dim FileD As New SaveFileDialog

        If WorkFolder > "" Then FileD.InitialDirectory = WorkFolder Else FileD.InitialDirectory = DirWork
        FileD.Filter = "Tab Separated Variable (CSV) files (*.csv)|*.csv"
        ' Name in initial name "RepNameUsr at EventName"
        FileD.FileName = RepNameUsr & " at " & NameEvent
        FileD.RestoreDirectory = False
        If FileD.ShowDialog() = DialogResult.OK Then
            If FileD.FileName > "" Then
                FName = FileD.FileName
                i = LastSlash(FName)
                ' WorkFolder keeps the characters before the position LastSlash returns, so the
                ' next save opens there.
                WorkFolder = Microsoft.VisualBasic.Left(FName, i - 1)
                Try
                    ' An existing file is deleted before writing. If the delete fails, a message
                    ' is shown and nothing is written.
                    If My.Computer.FileSystem.FileExists(FName) Then My.Computer.FileSystem.DeleteFile(FName)
                Catch ex As Exception
                    Msg_Text = "Filename already in use ..."
                    Msg_Text &= "¦This file is open in another application and can't be over-written ..."
                    Msg_Text &= "¦Close the application and try again, or repeat this with a different filename."
                    Msg_BtnTxt = "O"
                    Msg_BtnDlg = "Y"
                    Msg_Type = "I" : ShowMessage(Me)
                    Exit Sub
                End Try
                FileTx(FName, ResString)
            End If
        End If
    End Sub

End Class
