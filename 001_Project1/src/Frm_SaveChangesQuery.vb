''' <summary>
''' The save-changes question behind SaveUpdatesYN: "Save" sets OK True, "Don't save" and closing
''' the box set it False.
''' </summary>
Public Class Frm_SaveChangesQuery
    Inherits System.Windows.Forms.Form
    Friend WithEvents Lab_Query As New Label
    Friend WithEvents Btn_Save As New Button
    Friend WithEvents Btn_NoSave As New Button

    Public Sub New()
        Text = "Save changes?"
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterParent
        MaximizeBox = False : MinimizeBox = False : ShowInTaskbar = False
        ClientSize = New Size(330, 110)
        Lab_Query.SetBounds(15, 15, 300, 40)
        Lab_Query.Text = "You have made changes that have not been saved." & vbCrLf & "Do you want to save them?"
        ' A button's DialogResult closes the form when it is clicked under ShowDialog, so no click
        ' handler is needed, and FormClosing then reads the result.
        Btn_Save.SetBounds(60, 70, 100, 28) : Btn_Save.Text = "Save" : Btn_Save.DialogResult = DialogResult.Yes
        Btn_NoSave.SetBounds(170, 70, 100, 28) : Btn_NoSave.Text = "Don't save" : Btn_NoSave.DialogResult = DialogResult.No
        Controls.AddRange({Lab_Query, Btn_Save, Btn_NoSave})
        ' Enter presses Save and Esc presses Don't save, so Esc gives No rather than Cancel.
        AcceptButton = Btn_Save : CancelButton = Btn_NoSave
    End Sub

    Private Sub Frm_SaveChangesQuery_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' This runs on every close, and the title-bar close box leaves Cancel, so OK becomes
        ' False.
        OK = (DialogResult = DialogResult.Yes OrElse DialogResult = DialogResult.OK)
    End Sub
End Class
