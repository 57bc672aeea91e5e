''' <summary>
''' Windows form that encrypts the plain text box with EnCrypt and decrypts the encrypted box with
''' DeCrypt into a third box. An empty source box plays a sound and shows a warning label, which a
''' shared timer hides about two seconds later.
''' </summary>
Public Class Frm_FtpCredentialsManager

    Private Sub Frm_PasswordManager_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Location = New Point(200, 140)
        Btn_Clear_Click(sender, e)
        ' Calling the tick handler directly stops the timer and hides both warning labels, so the
        ' form opens with no warnings.
        Timer_Msgs_Tick(sender, e)
        ' Each warning stays visible for one 2000 ms tick.
        Timer_Msgs.Interval = 2000
    End Sub
    
    Private Sub Btn_Encrypt_Click(sender As Object, e As EventArgs) Handles Btn_Encrypt.Click
        If Txt_Plain.Text = "" Then
            DoSound("ting")
            Lab_DecryptEmpty.Visible = True
            Timer_Msgs.Start()
        Else
            Txt_Encrypted.Text = EnCrypt(Txt_Plain.Text)

        End If
    End Sub

    Private Sub Btn_Decrypt_Click(sender As Object, e As EventArgs) Handles Btn_Decrypt.Click
        If Txt_Encrypted.Text = "" Then
            DoSound("ting")
            Lab_EncryptEmpty.Visible = True
            Timer_Msgs.Start()
        Else
            ' Decryption reads the encrypted box, whether it was typed in or filled by Encrypt.
            Txt_Decrypted.Text = DeCrypt(Txt_Encrypted.Text)
        End If

    End Sub

    Private Sub Btn_Clear_Click(sender As Object, e As EventArgs) Handles Btn_Clear.Click
        Txt_Plain.Text = ""
        Txt_Encrypted.Text = ""
        Txt_Decrypted.Text = ""
        Txt_Plain.Select()
        Txt_Plain.Focus()
        Txt_Plain.SelectionStart = 0
    End Sub

    Private Sub Timer_Msgs_Tick(sender As Object, e As EventArgs) Handles Timer_Msgs.Tick
        Timer_Msgs.Stop()
        Lab_DecryptEmpty.Visible = False
        Lab_EncryptEmpty.Visible = False
    End Sub
End Class
