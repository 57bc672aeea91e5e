' Shows a penalty message from Tab5Dat(0, 1), plays the "wrong" sound and offers Back, Auto or
' Void. The caller sets Tab5Dat(0, 2) to "A" or "B" to pick the layout, and each button overwrites
' that same cell with its choice before closing.
Option Explicit On
Public Class Frm_MarksPenaltiesBlank

    Private Sub Frm_MarkBlankPenalties_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Lab_Message.Text = Tab5Dat(0, 1)
        DoSound("wrong")
        Select Case Tab5Dat(0, 2)
            Case "A"
                ' Mode "A" hides Auto and moves Void up into its row; any value other than "A" or
                ' "B" keeps the designer layout.
                Btn_Auto.Visible = False
                Lab_Auto.Visible = False
                Btn_Void.Location = New Point(16, 33)
                Lab_Void.Location = New Point(72, 33)
                Me.Height = 231
                AcceptButton = Btn_Back
                Refresh()
            Case "B"
                Btn_Auto.Visible = True
                Lab_Auto.Visible = True
                Btn_Void.Location = New Point(16, 57)
                Lab_Void.Location = New Point(72, 57)
                Me.Height = 250
                AcceptButton = Btn_Auto
                Refresh()
        End Select

    End Sub

    Private Sub Btn_Back_Click(sender As Object, e As EventArgs) Handles Btn_Back.Click
        ' Closing the form any other way leaves "A" or "B" in this cell.
        Tab5Dat(0, 2) = "Back"
        Me.Close()
    End Sub

    Private Sub Btn_Auto_Click(sender As Object, e As EventArgs) Handles Btn_Auto.Click
        Tab5Dat(0, 2) = "Auto"
        Me.Close()
    End Sub

    Private Sub Btn_Void_Click(sender As Object, e As EventArgs) Handles Btn_Void.Click
        Tab5Dat(0, 2) = "Void"
        Me.Close()
    End Sub

End Class
