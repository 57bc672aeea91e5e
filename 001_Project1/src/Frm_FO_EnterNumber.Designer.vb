<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_FO_EnterNumber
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_FO_EnterNumber))
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Btn_OK = New System.Windows.Forms.Button()
        Me.Lab_SFtext = New System.Windows.Forms.Label()
        Me.Txt_FOnumber = New System.Windows.Forms.TextBox()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.LavenderBlush
        Me.PictureBox2.BackgroundImage = CType(resources.GetObject("PictureBox2.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox2.Location = New System.Drawing.Point(-2, 5)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(20, 19)
        Me.PictureBox2.TabIndex = 10
        Me.PictureBox2.TabStop = False
        '
        'Btn_OK
        '
        Me.Btn_OK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_OK.Location = New System.Drawing.Point(287, 5)
        Me.Btn_OK.Name = "Btn_OK"
        Me.Btn_OK.Size = New System.Drawing.Size(40, 22)
        Me.Btn_OK.TabIndex = 7
        Me.Btn_OK.Text = "Quit"
        Me.Btn_OK.UseVisualStyleBackColor = True
        '
        'Lab_SFtext
        '
        Me.Lab_SFtext.AutoSize = True
        Me.Lab_SFtext.BackColor = System.Drawing.Color.LavenderBlush
        Me.Lab_SFtext.Location = New System.Drawing.Point(50, 9)
        Me.Lab_SFtext.Name = "Lab_SFtext"
        Me.Lab_SFtext.Size = New System.Drawing.Size(234, 13)
        Me.Lab_SFtext.TabIndex = 8
        Me.Lab_SFtext.Text = "Input Flying Order Number and Enter, Esc to exit"
        '
        'Txt_FOnumber
        '
        Me.Txt_FOnumber.BackColor = System.Drawing.Color.Honeydew
        Me.Txt_FOnumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_FOnumber.Location = New System.Drawing.Point(19, 5)
        Me.Txt_FOnumber.MaxLength = 3
        Me.Txt_FOnumber.Name = "Txt_FOnumber"
        Me.Txt_FOnumber.Size = New System.Drawing.Size(28, 20)
        Me.Txt_FOnumber.TabIndex = 6
        Me.Txt_FOnumber.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Frm_FO_EnterNumber
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LavenderBlush
        Me.ClientSize = New System.Drawing.Size(332, 31)
        Me.ControlBox = False
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.Btn_OK)
        Me.Controls.Add(Me.Lab_SFtext)
        Me.Controls.Add(Me.Txt_FOnumber)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_FO_EnterNumber"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.TopMost = True
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Btn_OK As System.Windows.Forms.Button
    Friend WithEvents Lab_SFtext As System.Windows.Forms.Label
    Friend WithEvents Txt_FOnumber As System.Windows.Forms.TextBox
End Class
