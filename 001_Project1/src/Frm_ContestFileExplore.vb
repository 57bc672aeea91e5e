''' <summary>
''' The contest-file chooser used by File > Open and by the imports of pilots, judges, jury, key
''' personnel and sequences. Lists the .ctx files in DirConx and the v4 .ctf files in DirCont,
''' newest first; "Browse" picks one anywhere else. On "Open" CopyString holds the chosen path and
''' OK is True; otherwise OK is False and CopyString is "".
''' </summary>
Public Class Frm_ContestFileExplore
    Inherits System.Windows.Forms.Form
    Friend WithEvents LstV_Files As New ListView
    Friend WithEvents Btn_Open As New Button
    Friend WithEvents Btn_Browse As New Button
    Friend WithEvents Btn_Cancel As New Button

    Public Sub New()
        Text = "Open a contest file"
        FormBorderStyle = FormBorderStyle.Sizable
        StartPosition = FormStartPosition.CenterParent
        MinimizeBox = False : ShowInTaskbar = False
        ClientSize = New Size(560, 360)
        LstV_Files.SetBounds(10, 10, 540, 300)
        LstV_Files.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        LstV_Files.View = View.Details : LstV_Files.FullRowSelect = True : LstV_Files.MultiSelect = False
        LstV_Files.HideSelection = False
        LstV_Files.Columns.Add("Contest file", 300) : LstV_Files.Columns.Add("Saved", 130) : LstV_Files.Columns.Add("Type", 90)
        Btn_Browse.SetBounds(10, 320, 100, 28) : Btn_Browse.Text = "Browse ..."
        ' Clicking Open closes the modal form with OK; the chosen path is filled in at
        ' FormClosing.
        Btn_Open.SetBounds(340, 320, 100, 28) : Btn_Open.Text = "Open" : Btn_Open.DialogResult = DialogResult.OK
        Btn_Cancel.SetBounds(450, 320, 100, 28) : Btn_Cancel.Text = "Cancel" : Btn_Cancel.DialogResult = DialogResult.Cancel
        For Each B As Button In {Btn_Browse, Btn_Open, Btn_Cancel}
            ' Browse anchors bottom-left and Open and Cancel bottom-right, so they follow those
            ' corners when the form is resized.
            B.Anchor = AnchorStyles.Bottom Or If(B Is Btn_Browse, AnchorStyles.Left, AnchorStyles.Right)
        Next
        Controls.AddRange({LstV_Files, Btn_Browse, Btn_Open, Btn_Cancel})
        AcceptButton = Btn_Open : CancelButton = Btn_Cancel
    End Sub

    ''' <summary>The list is rebuilt each time the chooser opens, so new files show.</summary>
    Private Sub Frm_ContestFileExplore_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Not Visible Then Exit Sub
        ' Reset at each showing so a result from an earlier use cannot carry over into this one.
        OK = False : CopyString = ""
        Dim Found As New List(Of IO.FileInfo)
        ' DirConx is scanned before DirCont; if both name the same folder, the FullName check
        ' keeps each file once.
        For Each Fold In {DirConx, DirCont}
            If Fold > "" AndAlso IO.Directory.Exists(Fold) Then
                For Each F In New IO.DirectoryInfo(Fold).GetFiles()
                    ' Extensions are compared lower-cased, so ".CTX" also matches.
                    If (F.Extension.ToLower = ".ctx" Or F.Extension.ToLower = ".ctf") AndAlso
                        Not Found.Exists(Function(x) x.FullName = F.FullName) Then Found.Add(F)
                Next
            End If
        Next
        ' Comparing b with a sorts in descending order, so a file saved at 10:00 lists above one
        ' saved at 09:00.
        Found.Sort(Function(a, b) b.LastWriteTime.CompareTo(a.LastWriteTime))
        LstV_Files.Items.Clear()
        For Each F In Found
            Dim Itm As ListViewItem = LstV_Files.Items.Add(F.Name)
            Itm.SubItems.Add(Format(F.LastWriteTime, "dd MMM yyyy HH:mm"))
            Itm.SubItems.Add(If(F.Extension.ToLower = ".ctf", "v4 (translate)", "v5"))
            ' The full path is kept in Tag because two folders can hold files with the same name.
            Itm.Tag = F.FullName
        Next
        ' Selecting the first item makes the newest file the default for Open and the Enter key.
        If LstV_Files.Items.Count > 0 Then LstV_Files.Items(0).Selected = True
        Btn_Open.Enabled = LstV_Files.Items.Count > 0
    End Sub

    Private Sub LstV_Files_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LstV_Files.SelectedIndexChanged
        Btn_Open.Enabled = LstV_Files.SelectedItems.Count > 0
    End Sub

    Private Sub LstV_Files_DoubleClick(sender As Object, e As EventArgs) Handles LstV_Files.DoubleClick
        ' Setting DialogResult closes the modal form just as the Open button does.
        If LstV_Files.SelectedItems.Count > 0 Then DialogResult = DialogResult.OK
    End Sub

    Private Sub Btn_Browse_Click(sender As Object, e As EventArgs) Handles Btn_Browse.Click
        Using Dlg As New OpenFileDialog
            Dlg.Filter = "Contest files (*.ctx;*.ctf)|*.ctx;*.ctf|All files (*.*)|*.*"
            Dlg.InitialDirectory = DirConx
            If Dlg.ShowDialog(Me) = DialogResult.OK Then
                ' Because CopyString is no longer empty, FormClosing leaves this path in place.
                CopyString = Dlg.FileName.Replace("\", "/")
                OK = True
                DialogResult = DialogResult.OK
            End If
        End Using
    End Sub

    Private Sub Frm_ContestFileExplore_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' An OK close with nothing selected leaves OK False and CopyString empty from the reset at
        ' showing.
        If DialogResult = DialogResult.OK AndAlso CopyString = "" AndAlso LstV_Files.SelectedItems.Count > 0 Then
            CopyString = CStr(LstV_Files.SelectedItems(0).Tag).Replace("\", "/")
            OK = True
        ElseIf DialogResult <> DialogResult.OK Then
            ' Cancel, Escape and the title-bar close all clear the result here.
            OK = False : CopyString = ""
        End If
    End Sub
End Class
