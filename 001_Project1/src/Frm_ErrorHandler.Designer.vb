<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_ErrorHandler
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_ErrorHandler))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.LinkLab_Website = New System.Windows.Forms.LinkLabel()
        Me.Txt_ErrorScript = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.BackgroundWorker_Email = New System.ComponentModel.BackgroundWorker()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.LinkLab_MSdotNET = New System.Windows.Forms.LinkLabel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Lab_Backups = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.LinkLab_Email = New System.Windows.Forms.LinkLabel()
        Me.Label7 = New System.Windows.Forms.Label()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(12, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(526, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "DRARATIA can't resolve something in the current process, and the software will have to" &
    " be re-started."
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(11, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(156, 15)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "We are very sorry but ..."
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(12, 51)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(276, 15)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "A BackUp copy of your contest file is now stored at"
        '
        'LinkLab_Website
        '
        Me.LinkLab_Website.AutoSize = True
        Me.LinkLab_Website.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLab_Website.ForeColor = System.Drawing.Color.MediumBlue
        Me.LinkLab_Website.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLab_Website.LinkColor = System.Drawing.Color.MediumBlue
        Me.LinkLab_Website.Location = New System.Drawing.Point(212, 88)
        Me.LinkLab_Website.Name = "LinkLab_Website"
        Me.LinkLab_Website.Size = New System.Drawing.Size(148, 15)
        Me.LinkLab_Website.TabIndex = 4
        Me.LinkLab_Website.TabStop = True
        Me.LinkLab_Website.Text = "http://www.scoring-help.example"
        '
        'Txt_ErrorScript
        '
        Me.Txt_ErrorScript.BackColor = System.Drawing.Color.White
        Me.Txt_ErrorScript.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_ErrorScript.ForeColor = System.Drawing.Color.Navy
        Me.Txt_ErrorScript.Location = New System.Drawing.Point(11, 187)
        Me.Txt_ErrorScript.Multiline = True
        Me.Txt_ErrorScript.Name = "Txt_ErrorScript"
        Me.Txt_ErrorScript.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Txt_ErrorScript.Size = New System.Drawing.Size(631, 277)
        Me.Txt_ErrorScript.TabIndex = 0
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox1.Location = New System.Drawing.Point(360, 92)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(14, 13)
        Me.PictureBox1.TabIndex = 11
        Me.PictureBox1.TabStop = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(12, 112)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(401, 15)
        Me.Label9.TabIndex = 19
        Me.Label9.Text = "Now! Please help me to understand and resolve this problem."
        '
        'PictureBox3
        '
        Me.PictureBox3.BackgroundImage = CType(resources.GetObject("PictureBox3.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox3.Location = New System.Drawing.Point(17, 520)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(76, 16)
        Me.PictureBox3.TabIndex = 24
        Me.PictureBox3.TabStop = False
        '
        'LinkLab_MSdotNET
        '
        Me.LinkLab_MSdotNET.AutoSize = True
        Me.LinkLab_MSdotNET.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLab_MSdotNET.ForeColor = System.Drawing.Color.MediumBlue
        Me.LinkLab_MSdotNET.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLab_MSdotNET.Location = New System.Drawing.Point(95, 520)
        Me.LinkLab_MSdotNET.Name = "LinkLab_MSdotNET"
        Me.LinkLab_MSdotNET.Size = New System.Drawing.Size(367, 15)
        Me.LinkLab_MSdotNET.TabIndex = 23
        Me.LinkLab_MSdotNET.TabStop = True
        Me.LinkLab_MSdotNET.Text = "https://www.microsoft.com/en-us/download/details.aspx?id=42643"
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Navy
        Me.Label13.Location = New System.Drawing.Point(12, 471)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(619, 48)
        Me.Label13.TabIndex = 22
        Me.Label13.Text = resources.GetString("Label13.Text")
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(12, 88)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(201, 15)
        Me.Label15.TabIndex = 25
        Me.Label15.Text = "Get some DRARATIA Help on the web at"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Navy
        Me.Label5.Location = New System.Drawing.Point(12, 470)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 15)
        Me.Label5.TabIndex = 22
        Me.Label5.Text = "Important:"
        '
        'Lab_Backups
        '
        Me.Lab_Backups.AutoSize = True
        Me.Lab_Backups.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_Backups.ForeColor = System.Drawing.Color.MediumBlue
        Me.Lab_Backups.Location = New System.Drawing.Point(286, 51)
        Me.Lab_Backups.Name = "Lab_Backups"
        Me.Lab_Backups.Size = New System.Drawing.Size(125, 15)
        Me.Lab_Backups.TabIndex = 0
        Me.Lab_Backups.Text = "c:/aerobatics/backups"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(12, 69)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(636, 15)
        Me.Label17.TabIndex = 25
        Me.Label17.Text = "You can use your File Explorer to locate this backup and open it instead. Rename " &
    "it if you wish to maintain continuity."
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(21, 164)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(150, 13)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "Or:  You can text or call me at:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(41, 132)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(277, 26)
        Me.Label4.TabIndex = 19
        Me.Label4.Text = "Send an email WITH a copy of your contest file to:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "and please try to explain wha" &
    "t you were doing at the time."
        '
        'LinkLab_Email
        '
        Me.LinkLab_Email.AutoSize = True
        Me.LinkLab_Email.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLab_Email.ForeColor = System.Drawing.Color.MediumBlue
        Me.LinkLab_Email.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLab_Email.LinkColor = System.Drawing.Color.MediumBlue
        Me.LinkLab_Email.Location = New System.Drawing.Point(318, 130)
        Me.LinkLab_Email.Name = "LinkLab_Email"
        Me.LinkLab_Email.Size = New System.Drawing.Size(125, 15)
        Me.LinkLab_Email.TabIndex = 4
        Me.LinkLab_Email.TabStop = True
        Me.LinkLab_Email.Text = "support@scoring-help.example"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(321, 164)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(91, 13)
        Me.Label7.TabIndex = 19
        Me.Label7.Text = "+44 7700 900000"
        '
        'Frm_ErrorHandler
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Ivory
        Me.ClientSize = New System.Drawing.Size(654, 547)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.LinkLab_MSdotNET)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Lab_Backups)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Txt_ErrorScript)
        Me.Controls.Add(Me.LinkLab_Email)
        Me.Controls.Add(Me.LinkLab_Website)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Frm_ErrorHandler"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "     The DRARATIA code has met an error handling this data ..."
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents LinkLab_Website As LinkLabel
    Friend WithEvents Txt_ErrorScript As TextBox
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Label9 As Label
    Friend WithEvents BackgroundWorker_Email As System.ComponentModel.BackgroundWorker
    Friend WithEvents PictureBox3 As PictureBox
    Friend WithEvents Label13 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents LinkLab_MSdotNET As LinkLabel
    Friend WithEvents Lab_Backups As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents LinkLab_Email As LinkLabel
    Friend WithEvents Label7 As Label
End Class
