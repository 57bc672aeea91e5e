Imports System.IO
Imports System.Drawing.Drawing2D

Public Class Frm_SequenceImagesLibrary

    Friend NotNow As Boolean

    Private Sub Frm_SequenceImagesLibrary_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim Files = My.Computer.FileSystem.GetFiles(DirSeqs)

        LocateForm(Me, Xloc, 120, Yloc, 65)

        Lab_SourceFolder.Text = "List of " & Files.count & " Images in " & DirSeqs

        'clear the listview box of any previous entries
        If LstV_ImageList.Items.Count > 0 Then
            For n As Integer = 0 To LstV_ImageList.Items.Count - 1
                ' Each pass removes the first item, because the remaining items shift down after
                ' each removal.
                LstV_ImageList.Items(0).Remove()
            Next
        End If

        Lab_NoImages.Visible = False
        Btn_Clear.Enabled = False
        Btn_CopyTransfer.Enabled = False

        CopyString = ""


        'loop throught the sorted list of files and select the sequence ones
        Dim ps, ss As String, qs As String, Id As ListViewItem

        For Each s As String In My.Computer.FileSystem.GetFiles(DirSeqs)
            Dim n As Integer = LastSlash(s)
            ss = Mid(s, n + 1, Len(s) - n) 'isolate the file name from the file path

            If ss.StartsWith("SeqImg_") Then
                ss = Strings.Left(ss, Len(ss) - 4)

                qs = ""
                ps = ""

                ' File names start with the 7-character "SeqImg_", so the type code runs from
                ' character 8 up to the next underscore; a name with no later underscore gives Mid
                ' a negative length and throws.
                n = InStr(8, ss, "_", CompareMethod.Binary)
                Dim ts As String = Mid(ss, 8, n - 8)

                Select Case Strings.Left(ts, 1)
                    Case "p" 'already in the system with a pilot name
                        ' 15 is "SeqImg_" (7) plus the 7-character code plus the underscore; "s"
                        ' codes are 3 characters (11) and "u" codes 5 (13).
                        ps = Strings.Right(ss, Len(ss) - 15) 'the Name part of the Filename
                        qs = "Sequence " & Mid(ts, 6, 2) & ", Pilot " & Mid(ts, 2, 3)

                    Case "s" 'set K-factor sequence image
                        ps = Strings.Right(ss, Len(ss) - 11) 'the Name part of the Filename
                        qs = "Sequence " & Mid(ts, 2, 2) & ", fixed K-factors"

                    Case "u" 'from the 'free' contest
                        ps = Strings.Right(ss, Len(ss) - 13) 'the Name part of the Filename
                        qs = "Sequence " & Mid(ts, 4, 2) & ", Free Unknown " & Mid(ts, 2, 1)

                End Select

                Id = LstV_ImageList.Items.Add(ps)
                Id.SubItems.Add(qs)
                ' The full path goes in the zero-width third column, where the preview and the
                ' transfer read it back.
                Id.SubItems.Add(s)

            End If
        Next

        If LstV_ImageList.Items.Count = 0 Then
            Lab_NoImages.Visible = True
            DoSound("wrong")
        End If

        NotNow = False

    End Sub


    'when the selection in the listview is changed by 1 click or cursor keys, update the selected image
    Private Sub LstV_ImageList_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LstV_ImageList.SelectedIndexChanged

        ' Btn_Clear sets this before deselecting, so the one event that deselection raises is
        ' skipped.
        If NotNow Then
            NotNow = False
            Exit Sub

        Else
            If LstV_ImageList.SelectedItems.Count > 0 Then

                Btn_Clear.Enabled = True
                Btn_CopyTransfer.Enabled = True

                'retrieve the file path from the selected line
                Dim fs As New FileStream(LstV_ImageList.SelectedItems(0).SubItems(2).Text, FileMode.Open, FileAccess.Read)

                Using TmpImg As Image = Image.FromStream(fs)
                    Dim CopyImg As New Bitmap(TmpImg)
                    CopyImg.SetResolution(TmpImg.HorizontalResolution, TmpImg.VerticalResolution)
                    SeqImg = CopyImg
                End Using
                fs.Close()

                'now load the image 
                Pbx_Image.Height = SeqImg.Height * 0.8

                My.Application.DoEvents()

                Dim ViewImage As Graphics = Pbx_Image.CreateGraphics
                ViewImage.Clear(Color.White)

                ViewImage.SmoothingMode = SmoothingMode.HighQuality
                ViewImage.ScaleTransform(0.8, 0.8)

                ViewImage.DrawImage(SeqImg, New Point(0, 0))
                ViewImage.Dispose()
            End If
        End If

    End Sub

    'button to clear the selected image
    Private Sub Btn_Clear_Click(sender As Object, e As EventArgs) Handles Btn_Clear.Click

        ' The preview is drawn on the control surface, not set as Image, so this repaint is what
        ' erases it.
        Pbx_Image.Image = Nothing
        Pbx_Image.Refresh()

        Btn_Clear.Enabled = False
        Btn_CopyTransfer.Enabled = False

        Btn_Clear.Refresh()
        Btn_CopyTransfer.Refresh()

        Try
            NotNow = True
            LstV_ImageList.SelectedItems(0).Selected = False

        Catch ex As Exception
            NotNow = False
        End Try

    End Sub

    'button to copy the selected image back into the editor
    Private Sub Btn_CopyTransfer_Click(sender As Object, e As EventArgs) Handles Btn_CopyTransfer.Click, LstV_ImageList.DoubleClick

        If LstV_ImageList.SelectedItems.Count = 0 Then Exit Sub
        CopyString = LstV_ImageList.SelectedItems(0).SubItems(2).Text

        Me.Close()

    End Sub

End Class
