''' <summary>
''' A small choice box that sizes itself from MyHt and MyWd, which the caller must set before
''' showing it, and places itself above and left of the mouse pointer. Its three buttons store 1, 2
''' or 3 in BtnClick and close, so the caller reads BtnClick after ShowDialog returns.
''' </summary>
Public Class Frm_HelpMsgBox
    Inherits Form

    Friend MyHt As Integer
    Friend MyWd As Integer

    Private Sub Frm_MsgBox_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim MPos As Point = MousePosition
        Dim LocX As Integer = MPos.X - 40
        Dim LocY As Integer = MPos.Y - 60

        Me.Height = MyHt
        Me.Width = MyWd
        Me.Location = New Point(LocX - 70, LocY - 100)

    End Sub

    Private Sub Btn1_Click(sender As Object, e As EventArgs) Handles Btn_ConNew.Click
        BtnClick = 1
        Me.Close()
    End Sub

    Private Sub Btn2_Click(sender As Object, e As EventArgs) Handles Btn_DefUK.Click
        BtnClick = 2
        Me.Close()
    End Sub

    Private Sub Btn3_Click(sender As Object, e As EventArgs) Handles Btn_Abort.Click
        BtnClick = 3
        Me.Close()
    End Sub

End Class
