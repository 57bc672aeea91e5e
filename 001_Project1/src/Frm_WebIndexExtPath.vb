''' <summary>
''' Asks for the internet address of an Index Page menu item. Frm_WebIndexPage fills Txt_ExtPath
''' with the current link first; OK is set only when an address is entered, and the address goes
''' into the index page's link box.
''' </summary>
Public Class Frm_WebIndexExtPath

    Private Sub Btn_OK_Click(sender As Object, e As EventArgs) Handles Btn_OK.Click
        Dim Tx As String = Trim(Txt_ExtPath.Text)
        If Tx = "" Then Exit Sub
        ' An address typed without its scheme is taken as a web address.
        If Not LCase(Tx).StartsWith("http") Then Tx = "http://" & Tx
        Frm_WebIndexPage.Txt_SetItemLink.Text = Tx
        OK = True
        Me.Close()
    End Sub

    Private Sub Btn_Cancel_Click(sender As Object, e As EventArgs) Handles Btn_Cancel.Click
        OK = False
        Me.Close()
    End Sub

End Class
