<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Frm_HelpMsgBox
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_HelpMsgBox))
        Me.Pan_Base = New System.Windows.Forms.Panel()
        Me.Btn_Abort = New System.Windows.Forms.Button()
        Me.Btn_DefUK = New System.Windows.Forms.Button()
        Me.Btn_ConNew = New System.Windows.Forms.Button()
        Me.Pbx_DRARATIA = New System.Windows.Forms.PictureBox()
        Me.Lab_MsgText = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Pan_Base.SuspendLayout()
        CType(Me.Pbx_DRARATIA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Pan_Base
        '
        Me.Pan_Base.BackColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Pan_Base.Controls.Add(Me.Btn_Abort)
        Me.Pan_Base.Controls.Add(Me.Btn_DefUK)
        Me.Pan_Base.Controls.Add(Me.Btn_ConNew)
        Me.Pan_Base.Controls.Add(Me.Pbx_DRARATIA)
        Me.Pan_Base.Location = New System.Drawing.Point(-14, 152)
        Me.Pan_Base.Name = "Pan_Base"
        Me.Pan_Base.Size = New System.Drawing.Size(531, 41)
        Me.Pan_Base.TabIndex = 2
        '
        'Btn_Abort
        '
        Me.Btn_Abort.Location = New System.Drawing.Point(295, 10)
        Me.Btn_Abort.Name = "Btn_Abort"
        Me.Btn_Abort.Size = New System.Drawing.Size(56, 23)
        Me.Btn_Abort.TabIndex = 3
        Me.Btn_Abort.Text = "Abort"
        Me.Btn_Abort.UseVisualStyleBackColor = True
        '
        'Btn_DefUK
        '
        Me.Btn_DefUK.Location = New System.Drawing.Point(149, 10)
        Me.Btn_DefUK.Name = "Btn_DefUK"
        Me.Btn_DefUK.Size = New System.Drawing.Size(138, 23)
        Me.Btn_DefUK.TabIndex = 3
        Me.Btn_DefUK.Text = "Reset to default UK Help"
        Me.Btn_DefUK.UseVisualStyleBackColor = True
        '
        'Btn_ConNew
        '
        Me.Btn_ConNew.Location = New System.Drawing.Point(23, 10)
        Me.Btn_ConNew.Name = "Btn_ConNew"
        Me.Btn_ConNew.Size = New System.Drawing.Size(118, 23)
        Me.Btn_ConNew.TabIndex = 1
        Me.Btn_ConNew.Text = "Set to alternate Help"
        Me.Btn_ConNew.UseVisualStyleBackColor = True
        '
        'Pbx_DRARATIA
        '
        Me.Pbx_DRARATIA.BackColor = System.Drawing.Color.Transparent
        Me.Pbx_DRARATIA.Image = CType(resources.GetObject("Pbx_DRARATIA.Image"), System.Drawing.Image)
        Me.Pbx_DRARATIA.Location = New System.Drawing.Point(453, 14)
        Me.Pbx_DRARATIA.Name = "Pbx_DRARATIA"
        Me.Pbx_DRARATIA.Size = New System.Drawing.Size(50, 16)
        Me.Pbx_DRARATIA.TabIndex = 0
        Me.Pbx_DRARATIA.TabStop = False
        '
        'Lab_MsgText
        '
        Me.Lab_MsgText.AutoSize = True
        Me.Lab_MsgText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_MsgText.Location = New System.Drawing.Point(65, 18)
        Me.Lab_MsgText.Name = "Lab_MsgText"
        Me.Lab_MsgText.Size = New System.Drawing.Size(37, 75)
        Me.Lab_MsgText.TabIndex = 3
        Me.Lab_MsgText.Text = "line 1" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "*" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "line 2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "*" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "lin" &
    "e 3"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(12, 23)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(36, 56)
        Me.PictureBox1.TabIndex = 4
        Me.PictureBox1.TabStop = False
        '
        'Frm_HelpMsgBox
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(514, 191)
        Me.ControlBox = False
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Lab_MsgText)
        Me.Controls.Add(Me.Pan_Base)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "Frm_HelpMsgBox"
        Me.Text = "    Alternate Help system not found ..."
        Me.Pan_Base.ResumeLayout(False)
        CType(Me.Pbx_DRARATIA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Pan_Base As Panel
    Friend WithEvents Pbx_DRARATIA As PictureBox
    Friend WithEvents Btn_Abort As Button
    Friend WithEvents Btn_DefUK As Button
    Friend WithEvents Btn_ConNew As Button
    Friend WithEvents Lab_MsgText As Label
    Friend WithEvents PictureBox1 As PictureBox
End Class
