<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_FtpCredentialsManager
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Txt_Plain = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Btn_Encrypt = New System.Windows.Forms.Button()
        Me.Txt_Encrypted = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Txt_Decrypted = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Btn_Decrypt = New System.Windows.Forms.Button()
        Me.Btn_Clear = New System.Windows.Forms.Button()
        Me.Lab_DecryptEmpty = New System.Windows.Forms.Label()
        Me.Lab_EncryptEmpty = New System.Windows.Forms.Label()
        Me.Timer_Msgs = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(288, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Encrypt and Decrypt DRARATIA v5 ftp credentials"
        '
        'Txt_Plain
        '
        Me.Txt_Plain.BackColor = System.Drawing.Color.Ivory
        Me.Txt_Plain.Font = New System.Drawing.Font("Consolas", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Plain.Location = New System.Drawing.Point(12, 52)
        Me.Txt_Plain.Name = "Txt_Plain"
        Me.Txt_Plain.Size = New System.Drawing.Size(300, 26)
        Me.Txt_Plain.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(15, 35)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(147, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Enter plain text for encryption:"
        '
        'Btn_Encrypt
        '
        Me.Btn_Encrypt.Location = New System.Drawing.Point(322, 53)
        Me.Btn_Encrypt.Name = "Btn_Encrypt"
        Me.Btn_Encrypt.Size = New System.Drawing.Size(75, 23)
        Me.Btn_Encrypt.TabIndex = 4
        Me.Btn_Encrypt.Text = "Encrypt"
        Me.Btn_Encrypt.UseVisualStyleBackColor = True
        '
        'Txt_Encrypted
        '
        Me.Txt_Encrypted.BackColor = System.Drawing.Color.MistyRose
        Me.Txt_Encrypted.Font = New System.Drawing.Font("Consolas", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Encrypted.Location = New System.Drawing.Point(12, 100)
        Me.Txt_Encrypted.Name = "Txt_Encrypted"
        Me.Txt_Encrypted.Size = New System.Drawing.Size(300, 26)
        Me.Txt_Encrypted.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(15, 83)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(95, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Encrypted version:"
        '
        'Txt_Decrypted
        '
        Me.Txt_Decrypted.BackColor = System.Drawing.Color.Honeydew
        Me.Txt_Decrypted.Font = New System.Drawing.Font("Consolas", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Decrypted.Location = New System.Drawing.Point(12, 148)
        Me.Txt_Decrypted.Name = "Txt_Decrypted"
        Me.Txt_Decrypted.Size = New System.Drawing.Size(300, 26)
        Me.Txt_Decrypted.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(15, 131)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(96, 13)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Decrypted version:"
        '
        'Btn_Decrypt
        '
        Me.Btn_Decrypt.Location = New System.Drawing.Point(322, 149)
        Me.Btn_Decrypt.Name = "Btn_Decrypt"
        Me.Btn_Decrypt.Size = New System.Drawing.Size(75, 23)
        Me.Btn_Decrypt.TabIndex = 5
        Me.Btn_Decrypt.Text = "Decrypt"
        Me.Btn_Decrypt.UseVisualStyleBackColor = True
        '
        'Btn_Clear
        '
        Me.Btn_Clear.Location = New System.Drawing.Point(12, 180)
        Me.Btn_Clear.Name = "Btn_Clear"
        Me.Btn_Clear.Size = New System.Drawing.Size(75, 23)
        Me.Btn_Clear.TabIndex = 6
        Me.Btn_Clear.Text = "Clear"
        Me.Btn_Clear.UseVisualStyleBackColor = True
        '
        'Lab_DecryptEmpty
        '
        Me.Lab_DecryptEmpty.AutoSize = True
        Me.Lab_DecryptEmpty.ForeColor = System.Drawing.Color.DarkRed
        Me.Lab_DecryptEmpty.Location = New System.Drawing.Point(331, 81)
        Me.Lab_DecryptEmpty.Name = "Lab_DecryptEmpty"
        Me.Lab_DecryptEmpty.Size = New System.Drawing.Size(54, 26)
        Me.Lab_DecryptEmpty.TabIndex = 4
        Me.Lab_DecryptEmpty.Text = "No text" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to encrypt"
        Me.Lab_DecryptEmpty.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lab_EncryptEmpty
        '
        Me.Lab_EncryptEmpty.AutoSize = True
        Me.Lab_EncryptEmpty.ForeColor = System.Drawing.Color.DarkRed
        Me.Lab_EncryptEmpty.Location = New System.Drawing.Point(331, 175)
        Me.Lab_EncryptEmpty.Name = "Lab_EncryptEmpty"
        Me.Lab_EncryptEmpty.Size = New System.Drawing.Size(54, 26)
        Me.Lab_EncryptEmpty.TabIndex = 4
        Me.Lab_EncryptEmpty.Text = "No text" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to decrypt"
        Me.Lab_EncryptEmpty.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Timer_Msgs
        '
        '
        'Frm_FtpCredentialsManager
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(409, 214)
        Me.Controls.Add(Me.Lab_EncryptEmpty)
        Me.Controls.Add(Me.Lab_DecryptEmpty)
        Me.Controls.Add(Me.Btn_Clear)
        Me.Controls.Add(Me.Btn_Decrypt)
        Me.Controls.Add(Me.Btn_Encrypt)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Txt_Decrypted)
        Me.Controls.Add(Me.Txt_Encrypted)
        Me.Controls.Add(Me.Txt_Plain)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "Frm_FtpCredentialsManager"
        Me.Text = "     DRARATIA FTP Credentials Manager"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Txt_Plain As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Btn_Encrypt As System.Windows.Forms.Button
    Friend WithEvents Txt_Encrypted As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Txt_Decrypted As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Btn_Decrypt As System.Windows.Forms.Button
    Friend WithEvents Btn_Clear As System.Windows.Forms.Button
    Friend WithEvents Lab_DecryptEmpty As System.Windows.Forms.Label
    Friend WithEvents Lab_EncryptEmpty As System.Windows.Forms.Label
    Friend WithEvents Timer_Msgs As System.Windows.Forms.Timer
End Class
