''' <summary>
''' A dialog that takes a numeric F/O number from the user and stores it in the shared FO_number
''' before closing. The caller sets FlocX and FlocY before showing it, and Load moves the form
''' there. The key filter passes only digits, backspace, Enter and Escape. Enter in the box, Enter
''' on the form while the button reads "OK", and the button itself all lead to HandleTheFO, which
''' rejects numbers already in FO_Current or above MaxFOnum.
''' </summary>
Public Class Frm_FO_EnterNumber
    '
    Friend FlocX As Integer
    Friend FlocY As Integer

    Private Sub Frm_FlyingOrderInsert_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        '
        ' put myself at the requested location
        '
        Me.SetDesktopLocation(FlocX, FlocY)
        Txt_FOnumber.Text = ""
        Btn_OK.Text = "Quit"
    End Sub

    Private Sub SetFocus(sender As Object, e As EventArgs) Handles Me.Shown
        Txt_FOnumber.Focus()
        Txt_FOnumber.Text = ""
        Txt_FOnumber.SelectionStart = 0
    End Sub

    Private Sub Txt_SFnumber_KeyPress(ByVal Sender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Txt_FOnumber.KeyPress
        Dim keyAscii As Integer = Asc(eventArgs.KeyChar)
        '
        ' Only 0 to 9 and backspace and enter and escape
        '
        OK = True
        ' Enter stores the typed value in Tnum, or -1 when the box is empty, and marks the key
        ' handled so the text box does not process it.
        If keyAscii = 13 Then
            If Txt_FOnumber.Text > "" Then
                Tnum = Val(Txt_FOnumber.Text)
            Else
                Tnum = -1
            End If
            eventArgs.Handled = True
            HandleTheFO()
        ElseIf keyAscii = 8 Then
            ' all is well
        ElseIf keyAscii = 27 Then
            eventArgs.Handled = True
            Me.Close()
            Exit Sub
        Else
            ' Any other key outside '0' to '9' (48 to 57) becomes 0, so typing "a" (97) sounds
            ' "wrong" and is swallowed below.
            If keyAscii < 48 Or keyAscii > 57 Then
                keyAscii = 0
            End If
        End If
        eventArgs.KeyChar = Chr(keyAscii)
        If keyAscii = 0 Then
            DoSound("wrong")
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub AnyTime_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        ' This acts only after typing has turned the caption to "OK"; while it reads "Quit", Enter
        ' does nothing here.
        If e.KeyCode = Keys.Enter And Btn_OK.Text = "OK" Then
            HandleTheFO()
        End If
    End Sub
    '
    Private Sub Txt_FOnumber_TextChanged(sender As Object, e As EventArgs) Handles Txt_FOnumber.TextChanged
        ' Emptying the box does not set the caption back to "Quit"; only HandleTheFO resets it.
        If Txt_FOnumber.Text > "" Then
            Btn_OK.Text = "OK"
        End If
    End Sub

    Private Sub Btn_OK_Click(sender As Object, e As EventArgs) Handles Btn_OK.Click
        HandleTheFO()
    End Sub
    Private Sub HandleTheFO()
        ' Empty text skips every check and just closes, leaving FO_number unchanged, so the button
        ' works as Quit.
        If Txt_FOnumber.Text > "" Then
            If Array.IndexOf(FO_Current, Txt_FOnumber.Text) > 0 Then
                Msg_Text = "Duplicate number ..."
                Msg_Text &= "¦The F/O number " & Invts & Txt_FOnumber.Text & Invts & " is already used!"
                Msg_BtnTxt = "O"
                Msg_BtnDlg = "I"
                Msg_Type = "I"
                ShowMessage(Me)
                Txt_FOnumber.Text = ""
                Btn_OK.Text = "Quit"
                Exit Sub
            End If
            If Val(Txt_FOnumber.Text) > MaxFOnum Then
                Msg_Text = "Smaller number please ..."
                Msg_Text &= "¦The F/O number " & Invts & Txt_FOnumber.Text & Invts & " is too big ...¦"
                Msg_Text &= "¦Only numbers from 1 to " & MaxFOnum & " can be entered,"
                Msg_Text &= "¦avoiding any Pilots that you have already set."
                Msg_BtnTxt = "O"
                Msg_BtnDlg = "I"
                Msg_Type = "I"
                ShowMessage(Me)
                Txt_FOnumber.Text = ""
                Btn_OK.Text = "Quit"
                Exit Sub
            End If
            ' A value of 0, such as "00", sets FO_number to -1 and returns without closing the
            ' form.
            If Val(Txt_FOnumber.Text) > 0 Then
                FO_number = Val(Txt_FOnumber.Text)
            Else
                FO_number = -1
                Exit Sub
            End If
        End If
        '
        Me.TopMost = False
        Me.Close()
    End Sub
End Class
