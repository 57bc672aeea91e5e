''' <summary>
''' Adds a photo to the photo store: a picture file is chosen, shown, and saved for a person of
''' this event as DirPhot/[name].jpg in the store's photo size, 660 x 933 (the size Frm_PhotoExpImp
''' recognises as a DRARATIA photo), filled from the middle of the picture. Opened by
''' Frm_PhotoManager (Btn_NewPhoto), which lists the store again afterwards.
''' </summary>
Public Class Frm_PhotoEditor
    Inherits System.Windows.Forms.Form

    Friend WithEvents Combo_Names As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDown, .Location = New Point(12, 12), .Width = 260}
    Friend WithEvents Btn_GetFile As New Button With {.Text = "Choose picture ...", .Location = New Point(280, 10), .Width = 120}
    Friend WithEvents Pbx_Photo As New PictureBox With {.Location = New Point(12, 44), .Size = New Size(388, 400), .SizeMode = PictureBoxSizeMode.Zoom, .BorderStyle = BorderStyle.FixedSingle}
    Friend WithEvents Btn_Save As New Button With {.Text = "Save photo", .Location = New Point(12, 452), .Width = 120, .Enabled = False}
    Friend WithEvents Btn_CloseForm As New Button With {.Text = "Close", .Location = New Point(280, 452), .Width = 120}
    Friend PhotoFile As String = ""

    Public Sub New()
        Text = "  Add a photo"
        ClientSize = New Size(412, 486)
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterParent
        Controls.AddRange(New Control() {Combo_Names, Btn_GetFile, Pbx_Photo, Btn_Save, Btn_CloseForm})
    End Sub

    Private Sub Frm_PhotoEditor_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Combo_Names.Items.Clear()
        ' The people of this event, as the photo manager lists them
        For J As Integer = 1 To UBound(ImageNames, 2)
            If ImageNames(1, J) > "" Then Combo_Names.Items.Add(ImageNames(0, J))
        Next
        Combo_Names.Text = ""
        PhotoFile = ""
        Pbx_Photo.Image = Nothing
        Btn_Save.Enabled = False
    End Sub

    Private Sub Btn_GetFile_Click(sender As Object, e As EventArgs) Handles Btn_GetFile.Click
        Dim FileD As New OpenFileDialog
        FileD.Filter = "Pictures (*.jpg;*.jpeg;*.png;*.bmp;*.gif)|*.jpg;*.jpeg;*.png;*.bmp;*.gif"
        If FileD.ShowDialog() <> DialogResult.OK Then Exit Sub
        ShowPhoto(FileD.FileName)
    End Sub

    Friend Sub ShowPhoto(ByVal Fname As String)
        Try
            ' A copy is shown, so the picture file is not held open.
            Using Img As Image = Image.FromFile(Fname)
                Pbx_Photo.Image = New Bitmap(Img)
            End Using
            PhotoFile = Fname
        Catch ex As Exception
            Msg_Text = "No could do ..."
            Msg_Text &= "¦This file can't be read as a picture."
            Msg_BtnTxt = "O" : Msg_BtnDlg = "Y" : Msg_Type = "I"
            ShowMessage(Me)
            PhotoFile = ""
        End Try
        Combo_Names_TextChanged(Nothing, Nothing)
    End Sub

    Private Sub Combo_Names_TextChanged(sender As Object, e As EventArgs) Handles Combo_Names.TextChanged, Combo_Names.SelectedIndexChanged
        Btn_Save.Enabled = (PhotoFile > "" And Trim(Combo_Names.Text) > "")
    End Sub

    Private Sub Btn_Save_Click(sender As Object, e As EventArgs) Handles Btn_Save.Click
        Dim Pname As String = Trim(Combo_Names.Text)
        Dim Src As Image = Pbx_Photo.Image
        ' The picture is scaled to cover 660 x 933 and the overflow is cut off equally each side.
        Dim Ratio As Double = Math.Max(660 / Src.Width, 933 / Src.Height)
        Dim W As Integer = CInt(Src.Width * Ratio), H As Integer = CInt(Src.Height * Ratio)
        Call FixBadChrs(Pname, False, False, False)
        Try
            Using Bmp As New Bitmap(660, 933)
                Using G As Graphics = Graphics.FromImage(Bmp)
                    G.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
                    G.DrawImage(Src, (660 - W) \ 2, (933 - H) \ 2, W, H)
                End Using
                Bmp.Save(DirPhot & "/" & Pname & ".jpg", Imaging.ImageFormat.Jpeg)
            End Using
        Catch ex As Exception
            Msg_Text = "No could do ..."
            Msg_Text &= "¦Couldn't save the photo - the file may be locked by another application!"
            Msg_BtnTxt = "O" : Msg_BtnDlg = "Y" : Msg_Type = "I"
            ShowMessage(Me)
            Exit Sub
        End Try
        Close()
    End Sub

    Private Sub Btn_CloseForm_Click(sender As Object, e As EventArgs) Handles Btn_CloseForm.Click
        Close()
    End Sub

End Class
