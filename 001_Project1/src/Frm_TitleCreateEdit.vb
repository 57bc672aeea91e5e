' Dialog that collects a title and leaves it in the shared CopyString when it closes: the trimmed
' text on OK, or an empty string on Abort.
Imports System.Windows.Forms

Public Class Frm_TitleCreateEdit

  Private Sub Frm_KPreviseTitle_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    ' Focus the title box with the caret at the start, so typing begins there.
    Txt_Title.Select() : Txt_Title.Focus() : Txt_Title.SelectionStart = 0
  End Sub

 
  Private Sub Btn_OK_Click(sender As System.Object, e As System.EventArgs) Handles Btn_OK.Click 'Update a revised title with current data
    '==============================================================================================================================================
    If Trim(Txt_Title.Text) = "" Then
      Msg_Text = "No title given .."
      Msg_Text &= "¦You must enter a suitable title, or click Abort to exit!"
      Msg_BtnTxt = "O" : Msg_BtnDlg = "Y"
      Msg_Type = "I"
      ShowMessage(Me)
      ' Returning without Close keeps the dialog open so a title can still be entered.
      Exit Sub
    End If
    ' * Revised title and go
    CopyString = Trim(Txt_Title.Text)
    Close()
  End Sub

  Private Sub Btn_Abort_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Abort.Click 'Give up, close
    '=========================================================================================================
    CopyString = ""
    Close()
  End Sub

End Class
