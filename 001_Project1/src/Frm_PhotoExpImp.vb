' Lists the photo files of an internal folder, an external folder, or the internal folder filtered
' by a name table, and copies selected files between the two folders. FileList fills the list view
' and reads each .jpg's bytes through GetPhotoDims to sort it by pixel size into a description and
' a colour. That colour then decides what may stay selected. A click or the select button starts
' Timer1, whose tick handler SetSelectedLines drops every selection that is not dark green and
' enables Import or Export to match the list shown. The copy handlers walk the selected items and
' call Photo_Message whenever a name already exists in the destination; the folder label texts,
' including "(not set)", are the paths every step reads.
Option Explicit On
Imports VB = Microsoft.VisualBasic

#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42105 ' Function doesn't return a value on all code paths
Public Class Frm_PhotoExpImp
 Friend ExtFolder As String

    ''' <summary>
    ''' Flips on each radio CheckedChanged event, so Rads_CheckedChanged relists only on the first,
    ''' third, fifth call and so on.
    ''' </summary>
    Friend DoOnce As Boolean

    'test bytes for file details
    Friend b1 As Byte = &HFF
    ''' <summary>
    ''' b1 to b5 form the five-byte pattern GetPhotoDims looks for; the four bytes that follow it
    ''' are read as height and then width.
    ''' </summary>
    Friend b2 As Byte = &HC0
    Friend b3 As Byte = &H0
    Friend b4 As Byte = &H11
    Friend b5 As Byte = &H8
    ''' <summary>
    ''' z1 to z3 go into the third column, and FileList's colouring, Btn_SelectACROpics and
    ''' SortByType compare against these exact texts, so an edit here changes all of them.
    ''' </summary>
    Friend z1 As String = "660x933 DRARATIA photo"
    Friend z2 As String = "60x84 DRARATIA thumbnail"
    Friend z3 As String = "Not a usable image"

''' <summary>
''' Fills the folder labels and clears the counters, then defers the first listing to the Shown
''' event so the form is already on screen while FileList runs.
''' </summary>
Private Sub Frm_PhotoExpImp_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'locate form in centre of opening window
        LocateForm(Me, (Xloc), 35 * 2, (Yloc), 35)

        Lab_IntFolder.Text = DirPhot

        ' ExtPhotoFolder is read and written by other code too; a non-empty value is copied to the
        ' label, otherwise the "(not set)" marker tested in FileList and Btn_Export_Click is
        ' shown.
        If ExtPhotoFolder > "" Then
            Lab_ExtFolder.Text = ExtPhotoFolder
        Else
            Lab_ExtFolder.Text = "(not set)"
        End If
        Lab_Msgs.Text = ""
        Lab_Progress.Visible = False
        Lab_Selected.Text = "0 files selected"
        Lab_FileCount.Text = ""

        'change colour of the header strip
        SetTheHeaderStripColours(Me)
        'show the event
        AddHandler Shown, AddressOf InitialFileList
    End Sub

    ''' <summary>
    ''' Runs once on first display: the handler detaches itself before doing anything, so a later
    ''' Shown event does not rebuild the list.
    ''' </summary>
    Private Sub InitialFileList(ByVal sender As Object, ByVal e As System.EventArgs)
        'because this will be a re-occuring Event, detatch the handler first
        RemoveHandler Shown, AddressOf InitialFileList

        FileList()

        Btn_Import.Enabled = False
        Btn_Export.Enabled = False

        ' Changing a radio's Checked value raises Rads_CheckedChanged, which may list the files
        ' again under the DoOnce rule.
        If Lab_ExtFolder.Text = "(not set)" Then
            Rad_IntList.Checked = True
        ElseIf Not Rad_IntList.Checked And Not Rad_ExtList.Checked Then
            Rad_IntList.Checked = True
        End If

    End Sub


    ''' <summary>
    ''' Rebuilds the list view from the folder picked by the radios, adding one row per file: name,
    ''' shortened creation time, and a size description that also sets the row colour.
    ''' </summary>
    Private Sub FileList()
        Dim FName As String
        Dim FNum As Integer
        Dim occ As Integer
        Dim FileShort As String = ""
        Dim FileDate As String = ""
        Dim CheckStr As String = ""
        Dim FileLength As String
        Dim NotUseable As Boolean = False
        Dim Selected As Boolean = False
        Dim InTheEvent As Boolean

        Dim LItem As ListViewItem
        Dim pth As String

        ' The filtered list reads the internal folder and drops names later through InThisEvent.
        If Rad_IntList.Checked = True Or Rad_ITElist.Checked = True Then
            pth = Lab_IntFolder.Text
        Else
            pth = Lab_ExtFolder.Text
        End If

        If pth = "(not set)" Then NotUseable = True

        ' Removing item 0 Count times empties the list, because the remaining items shift down
        ' after each removal.
        For FNum = 0 To Lstv_Photos.Items.Count - 1
            Lstv_Photos.Items(0).Remove()
        Next FNum

        If NotUseable = True Then
            Lab_Msgs.Text = "Folder empty ..."
            Exit Sub
        End If

        Lab_Progress.Visible = True
        Lab_Progress.BringToFront()
        Lab_Progress.Refresh()


        Me.Refresh()

        Dim FileInfo As System.IO.FileInfo

        FNum = 0
        FileShort = ""
        FileDate = ""
        CheckStr = ""

        ' Called before the loop, and so before any InThisEvent call reads ImageNames.
        MakeStoredPhotoList()

        Lstv_Photos.BeginUpdate()

        For Each FileName As String In My.Computer.FileSystem.GetFiles(pth)

            Selected = False
            'get the file information
            FileInfo = My.Computer.FileSystem.GetFileInfo(FileName)

            'get the file name
            occ = LastSlash(FileName)

            ' Keeps the characters after position occ, leaving the bare file name that is shown
            ' and matched against ImageNames.
            FileShort = VB.Right(FileName, Len(FileName) - occ)

            If Rad_ITElist.Checked = True Then
                Call InThisEvent(FileShort, InTheEvent)

                ' A skipped file is neither added nor counted, but the jump still lands on the
                ' count message below.
                If InTheEvent = False Then
                    GoTo NextIteration
                End If
            End If

            'get the file attributes
            FileDate = FileInfo.CreationTime.ToString
            ' Keeps characters 1 to 5 and 11 to 16 of the date text; for a "dd/MM/yyyy HH:mm:ss"
            ' string that gives "dd/MM HH:mm", the layout SortByDate expects.
            CheckStr = VB.Left(FileDate, 5) + Mid(FileDate, 11, 6)

            FileLength = FileInfo.Length

            ' The test ignores case but accepts only ".jpg", so ".jpeg" and every other file gets
            ' the z3 text.
            If LCase(FileName).EndsWith(".jpg") = True Then
                Dim vPhotoWidth As Integer = 0
                Dim vPhotoHeight As Integer = 0
                Dim vFilelength As Integer = FileLength
                ' When no pattern is found the sizes stay 0, so the file reads "0x0" and is
                ' coloured dark red.
                Call GetPhotoDims(FileName, FileLength, vPhotoWidth, vPhotoHeight)
                If vPhotoHeight = 933 And vPhotoWidth = 660 Then
                    FileDate = z1
                    Selected = True
                ElseIf vPhotoHeight = 84 And vPhotoWidth = 60 Then
                    FileDate = z2
                    Selected = True
                Else
                    ' Unrecognised JPEGs show height first, so an image 640 wide and 480 high
                    ' reads "480x640, not DRARATIA".
                    FileDate = vPhotoHeight.ToString + "x" + vPhotoWidth.ToString + ", not DRARATIA"
                End If
            Else
                FileDate = z3
            End If
            'add it to the listview, and colourcode the picture type
            LItem = Lstv_Photos.Items.Add(FileShort)
            LItem.SubItems.Add(CheckStr)
            LItem.SubItems.Add(FileDate)

            ' Dark green marks the large photo size, green the thumbnail, blue-violet a non-jpg
            ' and dark red any other jpg; SetSelectedLines keeps only dark-green rows selected.
            If Selected = True And FileDate = z1 Then
                LItem.ForeColor = Color.DarkGreen
            ElseIf Selected = True And FileDate = z2 Then
                LItem.ForeColor = Color.Green
            ElseIf Selected = False And FileDate = z3 Then
                LItem.ForeColor = Color.BlueViolet
            Else
                LItem.ForeColor = Color.DarkRed
            End If

            FNum = FNum + 1
            'check to see if the listview needs to scroll, and refresh
            If FNum = 24 Then
                Lstv_Photos.EndUpdate()
                Me.Refresh()
                Lstv_Photos.BeginUpdate()
            End If
NextIteration:
            Lab_Msgs.Text = CStr(FNum) + " files listed    "
            Lab_Msgs.Refresh()

        Next

        Lab_Progress.Visible = False

        Lstv_Photos.EndUpdate()

    End Sub

    ''' <summary>
    ''' Sets InEvent only when the first row-0 name that matches the file, plus ".jpg", has "Y" in
    ''' row 1; with no match it stays False.
    ''' </summary>
    Private Sub InThisEvent(ByVal Filename As String, ByRef InEvent As Boolean)
        Dim GN As Integer
        InEvent = False

        ' Column 0 of the table is never read.
        For GN = 1 To UBound(ImageNames, 2)
            If ImageNames(0, GN) + ".jpg" = Filename Then
                If ImageNames(1, GN) = "Y" Then
                    InEvent = True
                End If
                Exit For
            End If
        Next GN
    End Sub
    ''' <summary>
    ''' Finds the last place in the file where the b1 to b5 pattern occurs and reads the two sizes
    ''' after it; the ByRef outputs are left unchanged when none is found.
    ''' </summary>
    Private Sub GetPhotoDims(ByVal filename As String, ByVal Flength As Integer, ByRef Pwidth As Integer, ByRef Pheight As Integer)
        Dim FileB As Byte()
        Dim nStart As Integer

        Dim nMarker As Integer

        Dim span As Integer
        ' Starting 10 bytes from the end keeps nMarker + 8 inside the array for any match, and a
        ' file under 10 bytes long gives a negative start and returns at once.
        span = Flength - 10

        'read file into a byte array
        FileB = My.Computer.FileSystem.ReadAllBytes(filename)
        nStart = span

SearchMark:
        'no size marker left to find, leave the dimensions as they are
        If nStart < 0 Then Exit Sub
        'b1 is the byte that starts a marker
        nMarker = Array.LastIndexOf(FileB, b1, nStart)
        If nMarker < 0 Then Exit Sub

        If FileB(nMarker + 1) = b2 And FileB(nMarker + 2) = b3 And FileB(nMarker + 3) = b4 And FileB(nMarker + 4) = b5 Then
            ' Each size is a two-byte big-endian value; bytes 03 A5 02 94 give height 3*256+165 =
            ' 933 and width 2*256+148 = 660, the z1 size.
            Pheight = FileB(nMarker + 5) * 256 + FileB(nMarker + 6)
            Pwidth = FileB(nMarker + 7) * 256 + FileB(nMarker + 8)
            Exit Sub
        Else
            ' A failed match resumes the backward scan five bytes before the b1 byte just tested.
            nStart = nMarker - 5
            GoTo SearchMark
        End If

    End Sub

    ''' <summary>
    ''' Waits a second before the selection is checked, so a run of clicks is handled by a single
    ''' tick.
    ''' </summary>
    Private Sub Lstv_Photos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lstv_Photos.Click
        Timer1.Interval = 1000
        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Acts as a one-shot tick: it stops the timer, deselects every row that is not dark green,
    ''' counts what is left and sets the buttons and label from that count.
    ''' </summary>
    Private Sub SetSelectedLines(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim Count As Integer
        Dim ix As Integer

        Timer1.Enabled = False

        If Lstv_Photos.Items.Count = 0 Then Exit Sub

        'list items in the listview
        Count = 0
        For ix = 0 To Lstv_Photos.Items.Count - 1
            If Lstv_Photos.Items(ix).ForeColor = Color.DarkGreen And Lstv_Photos.Items(ix).Selected = True Then
                Count = Count + 1
            Else
                Lstv_Photos.Items(ix).Selected = False
            End If
        Next ix

        If Count = 0 Then
            Lab_Selected.Text = "0 files selected"
            Btn_Import.Enabled = False
            Btn_Export.Enabled = False
            Btn_Clear.Enabled = False
        Else
            If Count = 1 Then
                Lab_Selected.Text = "1 file selected"
            Else
                Lab_Selected.Text = CStr(Count) + " files selected"
            End If
            Btn_Clear.Enabled = True

            ' The internal and filtered lists can only export, and the external list can only
            ' import.
            If Rad_IntList.Checked = True Or Rad_ITElist.Checked = True Then
                Btn_Import.Enabled = False
                Btn_Export.Enabled = True
            Else
                Btn_Import.Enabled = True
                Btn_Export.Enabled = False
            End If

        End If
    End Sub

    ''' <summary>
    ''' On OK, stores the chosen path in ExtPhotoFolder and shows the external list; on cancel, puts
    ''' the label back from the stored value.
    ''' </summary>
    Private Sub Btn_BrowseExtFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_BrowseExtFolder.Click
        ' Browse for a directory.

        Dim NewFolder As New Windows.Forms.FolderBrowserDialog
        Dim Msgtext As String
        Dim OldFolder As String

        OldFolder = Lab_IntFolder.Text

        If ExtPhotoFolder > "" Then
            NewFolder.SelectedPath = ExtPhotoFolder
        Else
            NewFolder.SelectedPath = My.Computer.FileSystem.SpecialDirectories.Desktop
        End If

        If NewFolder.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ExtPhotoFolder = NewFolder.SelectedPath
            Lab_ExtFolder.Text = ExtPhotoFolder

            ' Checking the radio raises the event that relists; if it is already checked no event
            ' fires, so FileList is called directly.
            If Not Rad_ExtList.Checked Then
                Rad_ExtList.Checked = True
            Else
                FileList()
            End If
        Else
            If Trim(ExtPhotoFolder) > "" Then
                Lab_ExtFolder.Text = ExtPhotoFolder
            Else
                Lab_ExtFolder.Text = "(not set)"
                Exit Sub
            End If
        End If

    End Sub

    ''' <summary>
    ''' Sorts once by the clicked column, with column 0 by name, column 1 by date and any other by
    ''' description, then clears the sorter after the sort.
    ''' </summary>
    Private Sub Lstv_Photos_ColumnClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles Lstv_Photos.ColumnClick
        Lstv_Photos.BeginUpdate()

        SortBy = e.Column

        'Sort the ListView
        Select Case SortBy
            Case 0
                Lstv_Photos.ListViewItemSorter = New SortByName()
                Lstv_Photos.Sorting = SortOrder.Ascending
            Case 1 'sort by file date
                Lstv_Photos.ListViewItemSorter = New SortByDate()
                Lstv_Photos.Sorting = SortOrder.Ascending
            Case Else 'sort file type
                Lstv_Photos.ListViewItemSorter = New SortByType()
                Lstv_Photos.Sorting = SortOrder.Ascending
        End Select

        Lstv_Photos.EndUpdate()
        Lstv_Photos.ListViewItemSorter = Nothing

    End Sub
    ''' <summary>
    ''' Orders rows by the plain text of the file name column.
    ''' </summary>
    Class SortByName
        Implements IComparer

        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare

            Dim val1 = CType(x, ListViewItem)
            Dim val2 = CType(y, ListViewItem)
            Dim photo1 = val1.Text
            Dim photo2 = val2.Text


            If photo1 > photo2 Then
                Return 1
            ElseIf photo1 < photo2 Then
                Return -1
            Else
                Return 0
            End If

        End Function

    End Class
    ''' <summary>
    ''' Compares description text, not numbers, so "60x84..." sorts before "660x933..." because '0'
    ''' is lower than '6' at the second character.
    ''' </summary>
    Class SortByType
        Implements IComparer

        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare

            Dim val1 = CType(x, ListViewItem)
            Dim val2 = CType(y, ListViewItem)
            Dim photo1 = val1.SubItems(2).Text
            Dim photo2 = val2.SubItems(2).Text

            If photo1 > photo2 Then
                Return 1
            ElseIf photo1 < photo2 Then
                Return -1
            Else
                Return 0
            End If

        End Function

    End Class
    ''' <summary>
    ''' Reorders the "dd/MM HH:mm" column into month, day, hour, minute before a text compare; there
    ''' is no year, so dates from different years interleave.
    ''' </summary>
    Class SortByDate
        Implements IComparer

        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare

            Dim val1 = CType(x, ListViewItem)
            Dim val2 = CType(y, ListViewItem)
            Dim photoDate1 = val1.SubItems(1).Text
            Dim photoDate2 = val2.SubItems(1).Text
            ' Takes positions 4-5 (month), 1-2 (day), 7-8 (hour) and 10-11 (minute) to build an
            ' "MMddHHmm" key.
            Dim photodate1x = Mid(photoDate1, 4, 2) + Mid(photoDate1, 1, 2) + Mid(photoDate1, 7, 2) + Mid(photoDate1, 10, 2)
            Dim photodate2x = Mid(photoDate2, 4, 2) + Mid(photoDate2, 1, 2) + Mid(photoDate2, 7, 2) + Mid(photoDate2, 10, 2)
            If photodate1x > photodate2x Then
                Return 1
            ElseIf photodate1x < photodate2x Then
                Return -1
            Else
                Return 0
            End If

        End Function
    End Class

    ''' <summary>
    ''' Any radio change clears the selection state first, because the list about to be shown holds
    ''' different files.
    ''' </summary>
    Private Sub Rads_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rad_ExtList.CheckedChanged, Rad_IntList.CheckedChanged, Rad_ITElist.CheckedChanged
        Btn_Import.Enabled = False
        Btn_Export.Enabled = False
        Lab_Selected.Text = "0 files selected"
        Btn_Clear.Enabled = False
        Lab_Selected.Refresh()

        'because when both the radios are changed, this is called twice...
        If Not DoOnce Then DoOnce = True Else DoOnce = False

        If DoOnce Then
            FileList()
        End If
    End Sub

    ''' <summary>
    ''' Copies each selected row from the external folder into the internal one, asking before
    ''' overwriting, then reports the number of files copied.
    ''' </summary>
    Private Sub Btn_Import_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Import.Click
        Dim counter As Integer
        Dim filecount As Integer
        Dim tx As String = ""
        If Lstv_Photos.SelectedItems.Count = 0 Then
            Msg_Text = "Nothing selected ..."
            Msg_Text = Msg_Text & "¦Select one or more photos first."
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            Call ShowMessage(Me)
            Exit Sub
        End If

        ' Tnum is reset to 0 before each run; a value of 2 makes every later name clash overwrite
        ' without asking.
        Tnum = 0
        filecount = 0
        Lab_FileCount.Text = ""

		For x = 0 To Lstv_Photos.Items.Count - 1
			Try
				' The existence check runs for every row, but unselected rows fall through both
				' branches without copying.
				If My.Computer.FileSystem.FileExists(Lab_IntFolder.Text + "/" + Lstv_Photos.Items(x).Text) Then
					If Lstv_Photos.Items(x).Selected And Tnum = 2 Then 'overwrite all identically named files
						My.Computer.FileSystem.DeleteFile(Lab_IntFolder.Text + "/" + Lstv_Photos.Items(x).Text)
						My.Computer.FileSystem.CopyFile(Lab_ExtFolder.Text + "/" + Lstv_Photos.Items(x).Text, Lab_IntFolder.Text + "/" + Lstv_Photos.Items(x).Text)
						filecount = filecount + 1
						Lab_FileCount.Text = CStr(filecount)
						Lab_FileCount.Refresh()
						My.Application.DoEvents()
					ElseIf Lstv_Photos.Items(x).Selected Then
						' tx is "O" (overwrite this one), "Y" (overwrite), "N" (skip) or anything
						' else, which ends the whole import.
						Call Photo_Message(Lstv_Photos.Items(x).Text, tx)
						If tx = "O" Then 'overwrite the one identically named file
							My.Computer.FileSystem.DeleteFile(Lab_IntFolder.Text + "/" + Lstv_Photos.Items(x).Text)
							My.Computer.FileSystem.CopyFile(Lab_ExtFolder.Text + "/" + Lstv_Photos.Items(x).Text, Lab_IntFolder.Text + "/" + Lstv_Photos.Items(x).Text)
							filecount = filecount + 1
							Lab_FileCount.Text = CStr(filecount)
							Lab_FileCount.Refresh()
							My.Application.DoEvents()
						ElseIf tx = "Y" Then 'overwrite all identically named files
							My.Computer.FileSystem.DeleteFile(Lab_IntFolder.Text + "/" + Lstv_Photos.Items(x).Text)
							My.Computer.FileSystem.CopyFile(Lab_ExtFolder.Text + "/" + Lstv_Photos.Items(x).Text, Lab_IntFolder.Text + "/" + Lstv_Photos.Items(x).Text)
							filecount = filecount + 1
							Lab_FileCount.Text = CStr(filecount)
							Lab_FileCount.Refresh()
							My.Application.DoEvents()
						ElseIf tx = "N" Then 'don't overwrite
							'nop
						Else 'don't overwrite
							' Aborting leaves through here, so the "Done" summary is not shown and
							' files already copied stay.
							Exit Sub
						End If
					End If
				Else
					If Lstv_Photos.Items(x).Selected Then
						My.Computer.FileSystem.CopyFile(Lab_ExtFolder.Text + "/" + Lstv_Photos.Items(x).Text, Lab_IntFolder.Text + "/" + Lstv_Photos.Items(x).Text)
						filecount = filecount + 1
						Lab_FileCount.Text = CStr(filecount)
						Lab_FileCount.Refresh()
						My.Application.DoEvents()
					End If
				End If

			Catch ex As Exception
				' A failure is reported for that file only; the loop carries on with the next row.
				Msg_Text = "Can't copy this file into DRARATIA ..."
				Msg_Text = Msg_Text & "¦Problem importing " & Invts & Lstv_Photos.Items(x).Text
				Msg_Text = Msg_Text & "¦Please investigate and try again."
				Msg_BtnTxt = "O"
				Msg_BtnDlg = "Y"
				Msg_Type = "I"
				Call ShowMessage(Me)
			End Try
		Next

		Msg_Text = "Done ..."
		Msg_Text = Msg_Text & "¦" & CStr(filecount) & " files copied over."
		Msg_BtnTxt = "O"
		Msg_BtnDlg = "Y"
		Msg_Type = "I"
		Call ShowMessage(Me)

	End Sub

	''' <summary>
	''' Copies each selected row from the internal folder to the external one, following the same
	''' overwrite rules as the import.
	''' </summary>
	Private Sub Btn_Export_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Export.Click
		Dim counter As Integer
		Dim filecount As Integer
		Dim tx As String = ""
		' Returns silently with nothing selected, unlike the import, which shows a message.
		If Lstv_Photos.SelectedItems.Count = 0 Then Exit Sub
		If Lab_ExtFolder.Text = "(not set)" Then
			Msg_Text = "No external folder ..."
			Msg_Text = Msg_Text & "¦Choose an external folder first."
			Msg_BtnTxt = "O"
			Msg_BtnDlg = "Y"
			Msg_Type = "I"
			Call ShowMessage(Me)
			Exit Sub
		End If

		Tnum = 0
        filecount = 0
        Lab_FileCount.Text = ""

		For x = 0 To Lstv_Photos.Items.Count - 1
			If Lstv_Photos.Items(x).Selected Then
				Try
					' The clash check looks at the external folder, which is the destination here.
					If My.Computer.FileSystem.FileExists(Lab_ExtFolder.Text + "/" + Lstv_Photos.Items(x).Text) Then
						If Tnum = 2 Then 'overwrite all identically named files
							My.Computer.FileSystem.DeleteFile(Lab_ExtFolder.Text + "/" + Lstv_Photos.Items(x).Text)
							My.Computer.FileSystem.CopyFile(Lab_IntFolder.Text + "/" + Lstv_Photos.Items(x).Text, Lab_ExtFolder.Text + "/" + Lstv_Photos.Items(x).Text)
							filecount = filecount + 1
							Lab_FileCount.Text = CStr(filecount)
							Lab_FileCount.Refresh()
							My.Application.DoEvents()
						Else
							Call Photo_Message(Lstv_Photos.Items(x).Text, tx)
							If tx = "O" Then 'overwrite the one identically named file
								My.Computer.FileSystem.DeleteFile(Lab_ExtFolder.Text + "/" + Lstv_Photos.Items(x).Text)
								My.Computer.FileSystem.CopyFile(Lab_IntFolder.Text + "/" + Lstv_Photos.Items(x).Text, Lab_ExtFolder.Text + "/" + Lstv_Photos.Items(x).Text)
								filecount = filecount + 1
								Lab_FileCount.Text = CStr(filecount)
								Lab_FileCount.Refresh()
								My.Application.DoEvents()
							ElseIf tx = "Y" Then 'overwrite all identically named files
								My.Computer.FileSystem.DeleteFile(Lab_ExtFolder.Text + "/" + Lstv_Photos.Items(x).Text)
								My.Computer.FileSystem.CopyFile(Lab_IntFolder.Text + "/" + Lstv_Photos.Items(x).Text, Lab_ExtFolder.Text + "/" + Lstv_Photos.Items(x).Text)
								filecount = filecount + 1
								Lab_FileCount.Text = CStr(filecount)
								Lab_FileCount.Refresh()
								My.Application.DoEvents()
							ElseIf tx = "N" Then 'don't overwrite
								'nop
							Else 'don't overwrite
								' Abort ends the export without the summary and leaves the file
								' count label as it is.
								Exit Sub
							End If
						End If
					Else
						My.Computer.FileSystem.CopyFile(Lab_IntFolder.Text + "/" + Lstv_Photos.Items(x).Text, Lab_ExtFolder.Text + "/" + Lstv_Photos.Items(x).Text)
						filecount = filecount + 1
						Lab_FileCount.Text = CStr(filecount)
						Lab_FileCount.Refresh()
						My.Application.DoEvents()
					End If
				Catch ex As Exception
					Msg_Text = "Can't copy this file into DRARATIA ..."
					Msg_Text = Msg_Text & "¦Problem exporting " & Lstv_Photos.Items(x).Text & ", please investigate and re-try."
					Msg_BtnTxt = "O"
					Msg_BtnDlg = "Y"
					Msg_Type = "I"
					Call ShowMessage(Me)
				End Try
			End If
		Next x

		' The export clears its running count before the summary, while the import leaves its
		' count on screen.
		Lab_FileCount.Text = ""
		Lab_FileCount.Refresh()
		My.Application.DoEvents()

		Msg_Text = "Done ..."
		Msg_Text = Msg_Text & "¦" & CStr(filecount) & " files copied over."
		Msg_BtnTxt = "O"
		Msg_BtnDlg = "Y"
		Msg_Type = "I"
		Call ShowMessage(Me)

	End Sub

	''' <summary>
	''' Builds a four-choice message and returns ShowMessage's result in tx; the texts in Msg_BtnTxt
	''' and the letters in Msg_BtnDlg pair up in the same order.
	''' </summary>
	Private Sub Photo_Message(ByVal PicName As String, ByRef tx As String)
		Msg_Text = "File conflict ..."
		Msg_Text = Msg_Text & "¦The file: ¦¦"
		Msg_Text = Msg_Text & "    " + PicName & "¦"
		Msg_Text = Msg_Text & "¦already exists in the destination folder.  Please select an option ..."
		Msg_BtnTxt = "Over-Write this file¦Over-Write all files¦Skip this file¦Abort"
		Msg_BtnDlg = "OYNA"
		Msg_Type = "E"

		tx = ShowMessage(Me)
	End Sub

	''' <summary>
	''' Selects every row whose description equals z1 and deselects the rest, then lets the timer
	''' tick set the buttons.
	''' </summary>
	Private Sub Btn_SelectACROpics_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_SelectACROpics.Click
		Dim i As Integer
		Dim SelCount As Integer = 0

		For i = 0 To Lstv_Photos.Items.Count - 1
			If Lstv_Photos.Items(i).SubItems(2).Text = z1 Then
				Lstv_Photos.Items(i).Selected = True
				SelCount = SelCount + 1
			Else
				Lstv_Photos.Items(i).Selected = False
			End If
		Next
		' Uses "files" even when only one row is selected.
		Lab_Selected.Text = CStr(SelCount) + " files selected"
		If SelCount > 0 Then
			Btn_Clear.Enabled = True
		Else
			Btn_Clear.Enabled = False
		End If

		' The tick runs SetSelectedLines, which enables Import or Export for the rows just
		' selected.
		Timer1.Interval = 1000
		Timer1.Enabled = True
	End Sub

	Private Sub HelpSystem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pbx_Help.Click
		Call ShowHelpPage(Me.Name.ToString)
	End Sub

	''' <summary>
	''' Deselects every row and disables the action buttons.
	''' </summary>
	Private Sub Btn_Clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Clear.Click
		Dim SmallCounter As Integer
		For SmallCounter = 0 To Lstv_Photos.Items.Count - 1
			Lstv_Photos.Items(SmallCounter).Selected = False
		Next SmallCounter
		Btn_Clear.Enabled = False
		Btn_Import.Enabled = False
		Btn_Export.Enabled = False
		Lab_Selected.Text = "0 files selected"

		' Stopping the timer prevents a pending tick from recounting and re-enabling buttons after
		' the clear.
		Timer1.Enabled = False
	End Sub
End Class
#Enable Warning BC42105 ' Function doesn't return a value on all code paths
#Enable Warning BC42105 ' Function doesn't return a value on all code paths
