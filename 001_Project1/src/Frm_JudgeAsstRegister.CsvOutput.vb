Partial Public Class Frm_JudgeAsstRegister : Inherits System.Windows.Forms.Form

    Private Sub Output_CSV_Click(sender As Object, e As System.EventArgs) Handles Menu_CSV.Click, ToolStripMenuItemCSV.Click, OutputList_CSV.Click

        Dim Presult As String
        Dim Pfilename As String
        Dim Pindex1 As Integer
        Dim Pindex2 As Integer
        Dim FileSave As SaveFileDialog

        ' -- get report titles
        ReviewReportTitle("admin_txtjdgastreg")
        SetOutputTitleText(Menu_TitleEdit)
        If Not OK Then Exit Sub

        ' -- i/p data to be written to CSV file follows sort-list order ...
        '    ... but blank entry rows are suppressed !
        TableRepData()

        Presult = ""
        ' Rows run along the second dimension of OutBlk and each row has five columns (0 to 4). A
        ' TAB follows every field, so each line ends with a tab before the CRLF.
        For Pindex2 = 0 To UBound(OutBlk, 2)
            For Pindex1 = 0 To 4
                Presult = Presult & OutBlk(Pindex1, Pindex2) & TAB
            Next
            Presult = Presult & vbCrLf
        Next

        ' -- set up a SAVE-DIALOG for user to define filepath and name
        FileSave = New SaveFileDialog

        ' -- initial directory for user-inputs ??
        If WorkFolder > "" Then
            FileSave.InitialDirectory = WorkFolder
        Else
            FileSave.InitialDirectory = DirWork
        End If

        FileSave.Filter = "Tab Separated Variable (CSV) files (*.csv)|*.csv"
        ' ... next line not relevant for JARs !
        FileSave.FileName = RepNameUsr & " at " & NameEvent
        FileSave.RestoreDirectory = False

        ' -- show dialog, and act depending on which button is clicked
        If FileSave.ShowDialog = DialogResult.OK Then

            If FileSave.FileName > "" Then

                ' -- get path/name of results file
                Pfilename = FileSave.FileName

                ' -- modify the folder-path for next time
                Pindex2 = LastSlash(Pfilename)
                ' Keeps the folder without its trailing backslash, e.g. "C:\Work\a.csv" gives
                ' "C:\Work".
                WorkFolder = Microsoft.VisualBasic.Left(Pfilename, Pindex2 - 1)

                ' -- if file already exists, check if it can be over-written
                Try
                    If My.Computer.FileSystem.FileExists(Pfilename) Then
                        ' The file is deleted first so that a locked file fails here, where the
                        ' user can be told, before anything is written.
                        My.Computer.FileSystem.DeleteFile(Pfilename)
                    End If

                Catch ex As Exception
                    ' -- "msg file is being used by another process" ... so stop this attempt

                    Msg_Text = "Filename already in use ..."
                    Msg_Text &= "¦This file is open in another application and can't be over-written ...¦Close the application and try again, or repeat this with a different filename."
                    Msg_BtnTxt = "O"
                    Msg_BtnDlg = "Y"
                    Msg_Type = "I"
                    ShowMessage(Me)

                    Exit Sub

                End Try

                ' -- save report to specified file (overwrite if already exists)
                FileTx(Pfilename, Presult)

            End If

        Else

        End If

    End Sub


    ''' <summary>
    ''' Orders ListView items by the text of sub-item 1 (the second column), ignoring case.
    ''' </summary>
    Public Class RegNameSort
        Implements IComparer

        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
            Dim Item1 As ListViewItem, Item2 As ListViewItem, I1 As ListViewItem.ListViewSubItem, I2 As ListViewItem.ListViewSubItem
            Dim Result As Integer, TEXT1 As String, TEXT2 As String
            ' While Avoid is set, the function returns its default of 0, so every pair compares
            ' equal and the comparer never reorders items.
            If Frm_JudgeAsstRegister.Avoid Then Exit Function
            Item1 = CType(x, ListViewItem)
            I1 = Item1.SubItems(1)
            TEXT1 = UCase(I1.Text)
            Item2 = CType(y, ListViewItem)
            I2 = Item2.SubItems(1)
            TEXT2 = UCase(I2.Text)
            Select Case TEXT1
                Case Is > TEXT2
                    Result = 1
                Case Is = TEXT2
                    Result = 0
                Case Else
                    Result = -1
            End Select
            Compare = Result
        End Function ' Compare
    End Class ' Class RegNameSort
End Class
