' Sorts the remote file list view by name, type, date received or size. A column header click or
' the matching menu item goes to one handler per column. That handler resets all four headers
' through ClearExtImages and marks its own header with an arrow. It then installs a new comparer
' as the ListViewItemSorter and flips a flag for that column, so the next click reverses the
' order. Each comparer reads one cell of two ListViewItems and reduces the result to -1, 0 or 1.
' The form also checks the selected local files, runs its save routines when closing, and opens
' its help page from a menu or a key.
Partial Public Class Frm_WebFilesExplorer
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Ascending order by the item's own Text, which is the first column. String.Compare here is
    ''' culture-sensitive and not ordinal. Both arguments must be ListViewItems, or CType throws
    ''' InvalidCastException.
    ''' </summary>
    Public Class FileSelector_FileNameUp
        Implements System.Collections.IComparer

        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
            Dim item1 As String = (CType(x, ListViewItem)).Text
            Dim item2 As String = (CType(y, ListViewItem)).Text
            Dim comp As Integer
            comp = String.Compare(item1, item2)
            If comp < 0 Then
                Return -1
            ElseIf comp > 0 Then
                Return 1
            Else
                Return 0
            End If
        End Function
    End Class

    ''' <summary>
    ''' Same key as FileSelector_FileNameUp with the signs swapped, which gives descending order.
    ''' Equal names still return 0, so their relative order is left to the sort.
    ''' </summary>
    Public Class FileSelector_FileNameDn
        Implements System.Collections.IComparer

        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
            Dim item1 As String = (CType(x, ListViewItem)).Text
            Dim item2 As String = (CType(y, ListViewItem)).Text
            Dim comp As Integer
            comp = String.Compare(item1, item2)
            If comp < 0 Then
                Return 1
            ElseIf comp > 0 Then
                Return -1
            Else
                Return 0
            End If
        End Function
    End Class

    ''' <summary>
    ''' Reads SubItems(1), the second column. An item with fewer subitems throws
    ''' ArgumentOutOfRangeException.
    ''' </summary>
    Public Class FileSelector_FileTypeUp
        Implements System.Collections.IComparer

        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
            Dim item1 As String = (CType(x, ListViewItem)).SubItems(1).Text
            Dim item2 As String = (CType(y, ListViewItem)).SubItems(1).Text
            Dim comp As Integer
            comp = String.Compare(item1, item2)
            If comp < 0 Then
                Return -1
            ElseIf comp > 0 Then
                Return 1
            Else
                Return 0
            End If
        End Function
    End Class

    ''' <summary>
    ''' Descending counterpart of FileSelector_FileTypeUp, on the same SubItems(1) text.
    ''' </summary>
    Public Class FileSelector_FileTypeDn
        Implements System.Collections.IComparer

        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
            Dim item1 As String = (CType(x, ListViewItem)).SubItems(1).Text
            Dim item2 As String = (CType(y, ListViewItem)).SubItems(1).Text
            Dim comp As Integer
            comp = String.Compare(item1, item2)
            If comp < 0 Then
                Return 1
            ElseIf comp > 0 Then
                Return -1
            Else
                Return 0
            End If
        End Function
    End Class

    Public Class FileSelector_FileDateUp
        Implements System.Collections.IComparer

        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
            Dim item1 As String = (CType(x, ListViewItem)).SubItems(2).Text
            Dim item2 As String = (CType(y, ListViewItem)).SubItems(2).Text
            ' Mid is 1-based and returns a shorter or empty string instead of failing when the
            ' text is short. The key joins characters 7-8, 4-5, 1-2 and then 12-16. For example,
            ' if those hold 24, 03, 05 and 10:15, the key is "24030510:15", and these keys are
            ' then compared as plain strings.
            Dim date1 As String = Mid(item1, 7, 2) & Mid(item1, 4, 2) & Mid(item1, 1, 2) & Mid(item1, 12, 5)
            Dim date2 As String = Mid(item2, 7, 2) & Mid(item2, 4, 2) & Mid(item2, 1, 2) & Mid(item2, 12, 5)
            Dim comp As Integer
            comp = String.Compare(date1, date2)
            If comp < 0 Then
                Return -1
            ElseIf comp > 0 Then
                Return 1
            Else
                Return 0
            End If
        End Function
    End Class

    Public Class FileSelector_FileDateDn
        Implements System.Collections.IComparer

        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
            Dim item1 As String = (CType(x, ListViewItem)).SubItems(2).Text
            Dim item2 As String = (CType(y, ListViewItem)).SubItems(2).Text
            ' Builds the same rearranged key as FileSelector_FileDateUp, then inverts the result
            ' for descending order.
            Dim date1 As String = Mid(item1, 7, 2) & Mid(item1, 4, 2) & Mid(item1, 1, 2) & Mid(item1, 12, 5)
            Dim date2 As String = Mid(item2, 7, 2) & Mid(item2, 4, 2) & Mid(item2, 1, 2) & Mid(item2, 12, 5)
            Dim comp As Integer
            comp = String.Compare(date1, date2)
            If comp < 0 Then
                Return 1
            ElseIf comp > 0 Then
                Return -1
            Else
                Return 0
            End If
        End Function
    End Class

    Public Class FileSelector_FileSizeUp
        Implements System.Collections.IComparer

        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
            ' Text is parsed with CDbl using the current culture and rounded into an Integer. The
            ' leading "0" makes the empty cell of a zero-length file (format "#,###") count as 0.
            Dim item1 As Integer = CDbl("0" & (CType(x, ListViewItem)).SubItems(3).Text)
            Dim item2 As Integer = CDbl("0" & (CType(y, ListViewItem)).SubItems(3).Text)
            Dim comp As Integer
            ' The sign of the difference decides the order. For example, "1,234" against "987"
            ' gives 1234 - 987 = 247, which returns 1.
            comp = (item1 - item2)
            If comp < 0 Then
                Return -1
            ElseIf comp > 0 Then
                Return 1
            Else
                Return 0
            End If
        End Function
    End Class

    Public Class FileSelector_FileSizeDn
        Implements System.Collections.IComparer

        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
            ' Parses the same way as FileSelector_FileSizeUp: a leading "0", CDbl, then rounding
            ' into Integer. The signs are inverted so larger sizes come first.
            Dim item1 As Integer = CDbl("0" & (CType(x, ListViewItem)).SubItems(3).Text)
            Dim item2 As Integer = CDbl("0" & (CType(y, ListViewItem)).SubItems(3).Text)
            Dim comp As Integer
            comp = (item1 - item2)
            If comp < 0 Then
                Return 1
            ElseIf comp > 0 Then
                Return -1
            Else
                Return 0
            End If
        End Function
    End Class

    ''' <summary>
    ''' Compares the text form of each item's ForeColor, for example "Color [Red]", rather than any
    ''' cell. The result is inverted, so items sharing a colour group together in descending order
    ''' of that text.
    ''' </summary>
    Public Class FileSelector_IncludesUp
        Implements System.Collections.IComparer

        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
            Dim item1 As String = (CType(x, ListViewItem)).ForeColor.ToString
            Dim item2 As String = (CType(y, ListViewItem)).ForeColor.ToString
            Dim comp As Integer
            comp = String.Compare(item1, item2)
            If comp < 0 Then
                Return 1
            ElseIf comp > 0 Then
                Return -1
            Else
                Return 0
            End If
        End Function
    End Class

    ''' <summary>
    ''' Walks the local list by index and checks every selected item. Changing Checked raises the
    ''' list view's check events for each item. PerformClick then runs the clear-selections button's
    ''' handler as if the user had clicked it.
    ''' </summary>
    Private Sub Ctx_CheckSelectedFiles_Click(sender As Object, e As EventArgs)
        Dim ThisRow As Integer
        For ThisRow = 0 To Lstv_LocalFiles.Items.Count - 1
            If Lstv_LocalFiles.Items.Item(ThisRow).Selected Then
                Lstv_LocalFiles.Items.Item(ThisRow).Checked = True
            End If
        Next
        Btn_ClearSelections.PerformClick()
        LstV_RemoteFiles.Refresh()
    End Sub

    ''' <summary>
    ''' Routes a header click to the same handler as the matching sort menu item. Column indexes
    ''' outside 0-3 do nothing.
    ''' </summary>
    Private Sub Lstv_ExtFile_ColumnClick(sender As Object, e As System.Windows.Forms.ColumnClickEventArgs) Handles LstV_RemoteFiles.ColumnClick
        Select Case e.Column
            Case 0
                Menu_SortExtFilename_Click(sender, e)
            Case 1
                Menu_SortExtFileType_Click(sender, e)
            Case 2
                Menu_SortExtReceived_Click(sender, e)
            Case 3
                Menu_SortExtFileSize_Click(sender, e)
        End Select
    End Sub

    ''' <summary>
    ''' A True flag means this click sorts ascending. Assigning ListViewItemSorter sorts the list at
    ''' once, and BeginUpdate/EndUpdate hold back redrawing until the headers and order are both
    ''' final. Each column keeps its own flag, so switching columns does not reset another column's
    ''' next direction.
    ''' </summary>
    Private Sub Menu_SortExtFilename_Click(sender As Object, e As EventArgs) Handles Menu_RemoteSortName.Click
        LstV_RemoteFiles.BeginUpdate()
        ClearExtImages()
        If FileExtName_SortUp Then
            LstV_RemoteFiles.Columns(0).Text = "File name ↑"
            LstV_RemoteFiles.ListViewItemSorter = New FileSelector_FileNameUp
            FileExtName_SortUp = False
        Else
            LstV_RemoteFiles.Columns(0).Text = "File name ↓"
            LstV_RemoteFiles.ListViewItemSorter = New FileSelector_FileNameDn
            FileExtName_SortUp = True
        End If
        LstV_RemoteFiles.EndUpdate()
    End Sub

    ''' <summary>
    ''' Follows the same toggle pattern as the name sort, using FileExtType_SortUp and the comparers
    ''' on SubItems(1).
    ''' </summary>
    Private Sub Menu_SortExtFileType_Click(sender As Object, e As EventArgs) Handles Menu_RemoteSortType.Click
        LstV_RemoteFiles.BeginUpdate()
        ClearExtImages()
        If FileExtType_SortUp Then
            LstV_RemoteFiles.Columns(1).Text = "File type ↑"
            LstV_RemoteFiles.ListViewItemSorter = New FileSelector_FileTypeUp
            FileExtType_SortUp = False
        Else
            LstV_RemoteFiles.Columns(1).Text = "File type ↓"
            LstV_RemoteFiles.ListViewItemSorter = New FileSelector_FileTypeDn
            FileExtType_SortUp = True
        End If
        LstV_RemoteFiles.EndUpdate()
    End Sub

    ''' <summary>
    ''' Toggles between the date comparers, which sort on the rearranged key built from SubItems(2).
    ''' </summary>
    Private Sub Menu_SortExtReceived_Click(sender As Object, e As EventArgs) Handles Menu_RemoteSortDate.Click
        LstV_RemoteFiles.BeginUpdate()
        ClearExtImages()
        If FileExtDate_SortUp Then
            LstV_RemoteFiles.Columns(2).Text = "Received ↑"
            LstV_RemoteFiles.ListViewItemSorter = New FileSelector_FileDateUp
            FileExtDate_SortUp = False
        Else
            LstV_RemoteFiles.Columns(2).Text = "Received ↓"
            LstV_RemoteFiles.ListViewItemSorter = New FileSelector_FileDateDn
            FileExtDate_SortUp = True
        End If
        LstV_RemoteFiles.EndUpdate()
    End Sub

    ''' <summary>
    ''' Toggles between the numeric size comparers on SubItems(3), using FileExtSize_SortUp.
    ''' </summary>
    Private Sub Menu_SortExtFileSize_Click(sender As Object, e As EventArgs) Handles Menu_RemoteSortSize.Click
        LstV_RemoteFiles.BeginUpdate()
        ClearExtImages()
        If FileExtSize_SortUp Then
            LstV_RemoteFiles.Columns(3).Text = "Size ↑"
            LstV_RemoteFiles.ListViewItemSorter = New FileSelector_FileSizeUp
            FileExtSize_SortUp = False
        Else
            LstV_RemoteFiles.Columns(3).Text = "Size ↓"
            LstV_RemoteFiles.ListViewItemSorter = New FileSelector_FileSizeDn
            FileExtSize_SortUp = True
        End If
        LstV_RemoteFiles.EndUpdate()
    End Sub

    ''' <summary>
    ''' Restores the plain titles so only the column just sorted shows an arrow. Column 1 resets to
    ''' "Type of file", while the sort handler writes "File type" with an arrow.
    ''' </summary>
    Private Sub ClearExtImages()
        LstV_RemoteFiles.Columns(0).Text = "File name"
        LstV_RemoteFiles.Columns(1).Text = "Type of file"
        LstV_RemoteFiles.Columns(2).Text = "Received"
        LstV_RemoteFiles.Columns(3).Text = "Size"
    End Sub

    ''' <summary>
    ''' Save_Data and UpdatePendingFiles run in that order while the form is still open. The current
    ''' height is then stored in Ftp_ExPlFmHt.
    ''' </summary>
    Private Sub Frm_FileSelector_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Save_Data(sender, e)
        UpdatePendingFiles(sender, e)
        Ftp_ExPlFmHt = Me.Height
    End Sub

    ''' <summary>
    ''' Only the "Help!" result from HandleKeyDownResponse is acted on; any other returned value is
    ''' ignored.
    ''' </summary>
    Private Sub AnyTime_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case HandleKeyDownResponse(sender, e)
            Case "Help!"
                ShowHelpPage(Me.Name.ToString)
        End Select
    End Sub

    ''' <summary>
    ''' Opens the same help page as the key path, chosen by the form's Name.
    ''' </summary>
    Private Sub Menu_Help_Click(sender As Object, e As EventArgs) Handles Mnu_Help.Click
        ShowHelpPage(Me.Name.ToString)
    End Sub

End Class
