<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_WebServerSetUp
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.HdrStrip_1 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Lab_WebStoreFolder = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Txt_ServerDomain = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Txt_ServerFolder = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Txt_UserName = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Txt_Password = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Txt_FtpPort = New System.Windows.Forms.TextBox()
        Me.Chk_Active = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Txt_Destination = New System.Windows.Forms.TextBox()
        Me.Lab_Test = New System.Windows.Forms.Label()
        Me.Btn_RoundTripTest = New System.Windows.Forms.Button()
        Me.Btn_Save = New System.Windows.Forms.Button()
        Me.Btn_Close = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'HdrStrip_1
        '
        Me.HdrStrip_1.Location = New System.Drawing.Point(0, 0)
        Me.HdrStrip_1.Size = New System.Drawing.Size(470, 18)
        Me.HdrStrip_1.Name = "HdrStrip_1"
        Me.HdrStrip_1.Text = "Web results server (FTP)"
        Me.Controls.Add(Me.HdrStrip_1)
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Web Store Folder"
        Me.Label1.AutoSize = True
        Me.Controls.Add(Me.Label1)
        '
        'Lab_WebStoreFolder
        '
        Me.Lab_WebStoreFolder.Location = New System.Drawing.Point(130, 28)
        Me.Lab_WebStoreFolder.Size = New System.Drawing.Size(326, 18)
        Me.Lab_WebStoreFolder.Name = "Lab_WebStoreFolder"
        Me.Lab_WebStoreFolder.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.Lab_WebStoreFolder)
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 58)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Server (host)"
        Me.Label2.AutoSize = True
        Me.Controls.Add(Me.Label2)
        '
        'Txt_ServerDomain
        '
        Me.Txt_ServerDomain.Location = New System.Drawing.Point(130, 55)
        Me.Txt_ServerDomain.Size = New System.Drawing.Size(326, 20)
        Me.Txt_ServerDomain.Name = "Txt_ServerDomain"
        Me.Controls.Add(Me.Txt_ServerDomain)
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(12, 84)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Server folder"
        Me.Label3.AutoSize = True
        Me.Controls.Add(Me.Label3)
        '
        'Txt_ServerFolder
        '
        Me.Txt_ServerFolder.Location = New System.Drawing.Point(130, 81)
        Me.Txt_ServerFolder.Size = New System.Drawing.Size(326, 20)
        Me.Txt_ServerFolder.Name = "Txt_ServerFolder"
        Me.Controls.Add(Me.Txt_ServerFolder)
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(12, 110)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Username"
        Me.Label4.AutoSize = True
        Me.Controls.Add(Me.Label4)
        '
        'Txt_UserName
        '
        Me.Txt_UserName.Location = New System.Drawing.Point(130, 107)
        Me.Txt_UserName.Size = New System.Drawing.Size(200, 20)
        Me.Txt_UserName.Name = "Txt_UserName"
        Me.Controls.Add(Me.Txt_UserName)
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(12, 136)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "Password"
        Me.Label5.AutoSize = True
        Me.Controls.Add(Me.Label5)
        '
        'Txt_Password
        '
        Me.Txt_Password.Location = New System.Drawing.Point(130, 133)
        Me.Txt_Password.Size = New System.Drawing.Size(200, 20)
        Me.Txt_Password.Name = "Txt_Password"
        Me.Txt_Password.UseSystemPasswordChar = True
        Me.Controls.Add(Me.Txt_Password)
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(12, 162)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "Port (blank = 21)"
        Me.Label6.AutoSize = True
        Me.Controls.Add(Me.Label6)
        '
        'Txt_FtpPort
        '
        Me.Txt_FtpPort.Location = New System.Drawing.Point(130, 159)
        Me.Txt_FtpPort.Size = New System.Drawing.Size(50, 20)
        Me.Txt_FtpPort.Name = "Txt_FtpPort"
        Me.Txt_FtpPort.MaxLength = 5
        Me.Controls.Add(Me.Txt_FtpPort)
        '
        'Chk_Active
        '
        Me.Chk_Active.Location = New System.Drawing.Point(200, 159)
        Me.Chk_Active.Size = New System.Drawing.Size(200, 20)
        Me.Chk_Active.Name = "Chk_Active"
        Me.Chk_Active.Text = "Active mode (else passive)"
        Me.Controls.Add(Me.Chk_Active)
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(12, 188)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "Web address shown"
        Me.Label7.AutoSize = True
        Me.Controls.Add(Me.Label7)
        '
        'Txt_Destination
        '
        Me.Txt_Destination.Location = New System.Drawing.Point(130, 185)
        Me.Txt_Destination.Size = New System.Drawing.Size(326, 20)
        Me.Txt_Destination.Name = "Txt_Destination"
        Me.Controls.Add(Me.Txt_Destination)
        '
        'Lab_Test
        '
        Me.Lab_Test.Location = New System.Drawing.Point(12, 220)
        Me.Lab_Test.Name = "Lab_Test"
        Me.Lab_Test.AutoSize = True
        Me.Controls.Add(Me.Lab_Test)
        '
        'Btn_RoundTripTest
        '
        Me.Btn_RoundTripTest.Location = New System.Drawing.Point(12, 244)
        Me.Btn_RoundTripTest.Size = New System.Drawing.Size(120, 28)
        Me.Btn_RoundTripTest.Name = "Btn_RoundTripTest"
        Me.Btn_RoundTripTest.Text = "Round-trip test"
        Me.Controls.Add(Me.Btn_RoundTripTest)
        '
        'Btn_Save
        '
        Me.Btn_Save.Location = New System.Drawing.Point(256, 244)
        Me.Btn_Save.Size = New System.Drawing.Size(100, 28)
        Me.Btn_Save.Name = "Btn_Save"
        Me.Btn_Save.Text = "Save"
        Me.Controls.Add(Me.Btn_Save)
        '
        'Btn_Close
        '
        Me.Btn_Close.Location = New System.Drawing.Point(362, 244)
        Me.Btn_Close.Size = New System.Drawing.Size(94, 28)
        Me.Btn_Close.Name = "Btn_Close"
        Me.Btn_Close.Text = "Close"
        Me.Btn_Close.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Controls.Add(Me.Btn_Close)
        '
        'Frm_WebServerSetUp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Honeydew
        Me.CancelButton = Me.Btn_Close
        Me.ClientSize = New System.Drawing.Size(470, 284)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Web results server credentials"
        Me.Name = "Frm_WebServerSetUp"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents HdrStrip_1 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Lab_WebStoreFolder As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Txt_ServerDomain As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Txt_ServerFolder As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Txt_UserName As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Txt_Password As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Txt_FtpPort As System.Windows.Forms.TextBox
    Friend WithEvents Chk_Active As System.Windows.Forms.CheckBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Txt_Destination As System.Windows.Forms.TextBox
    Friend WithEvents Lab_Test As System.Windows.Forms.Label
    Friend WithEvents Btn_RoundTripTest As System.Windows.Forms.Button
    Friend WithEvents Btn_Save As System.Windows.Forms.Button
    Friend WithEvents Btn_Close As System.Windows.Forms.Button
End Class
