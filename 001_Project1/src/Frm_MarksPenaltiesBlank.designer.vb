<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_MarksPenaltiesBlank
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_MarksPenaltiesBlank))
        Me.Btn_Back = New System.Windows.Forms.Button()
        Me.Btn_Auto = New System.Windows.Forms.Button()
        Me.Btn_Void = New System.Windows.Forms.Button()
        Me.Lab_Message = New System.Windows.Forms.Label()
        Me.Lab_Auto = New System.Windows.Forms.Label()
        Me.Lab_Back = New System.Windows.Forms.Label()
        Me.Lab_Void = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Btn_Back
        '
        Me.Btn_Back.BackColor = System.Drawing.Color.Transparent
        Me.Btn_Back.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_Back.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Btn_Back.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Back.Location = New System.Drawing.Point(16, 9)
        Me.Btn_Back.Name = "Btn_Back"
        Me.Btn_Back.Size = New System.Drawing.Size(49, 21)
        Me.Btn_Back.TabIndex = 0
        Me.Btn_Back.Text = "Back"
        Me.ToolTip1.SetToolTip(Me.Btn_Back, "Enter the missing values")
        Me.Btn_Back.UseVisualStyleBackColor = False
        '
        'Btn_Auto
        '
        Me.Btn_Auto.BackColor = System.Drawing.Color.Transparent
        Me.Btn_Auto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_Auto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Auto.Location = New System.Drawing.Point(16, 33)
        Me.Btn_Auto.Name = "Btn_Auto"
        Me.Btn_Auto.Size = New System.Drawing.Size(49, 21)
        Me.Btn_Auto.TabIndex = 1
        Me.Btn_Auto.Text = "Auto"
        Me.ToolTip1.SetToolTip(Me.Btn_Auto, "Enter '0' into blank penalty slots")
        Me.Btn_Auto.UseVisualStyleBackColor = False
        '
        'Btn_Void
        '
        Me.Btn_Void.BackColor = System.Drawing.Color.Transparent
        Me.Btn_Void.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_Void.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Void.Location = New System.Drawing.Point(16, 57)
        Me.Btn_Void.Name = "Btn_Void"
        Me.Btn_Void.Size = New System.Drawing.Size(49, 21)
        Me.Btn_Void.TabIndex = 2
        Me.Btn_Void.Text = "Void"
        Me.ToolTip1.SetToolTip(Me.Btn_Void, "File the incomplete sheet")
        Me.Btn_Void.UseVisualStyleBackColor = False
        '
        'Lab_Message
        '
        Me.Lab_Message.AutoSize = True
        Me.Lab_Message.BackColor = System.Drawing.Color.Transparent
        Me.Lab_Message.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_Message.ForeColor = System.Drawing.Color.DarkRed
        Me.Lab_Message.Location = New System.Drawing.Point(16, 94)
        Me.Lab_Message.Name = "Lab_Message"
        Me.Lab_Message.Size = New System.Drawing.Size(338, 13)
        Me.Lab_Message.TabIndex = 3
        Me.Lab_Message.Text = "This marks sheet has X blank marks and Y blank penalties"
        '
        'Lab_Auto
        '
        Me.Lab_Auto.AutoSize = True
        Me.Lab_Auto.BackColor = System.Drawing.Color.Transparent
        Me.Lab_Auto.Location = New System.Drawing.Point(72, 37)
        Me.Lab_Auto.Name = "Lab_Auto"
        Me.Lab_Auto.Size = New System.Drawing.Size(228, 13)
        Me.Lab_Auto.TabIndex = 3
        Me.Lab_Auto.Text = "Set all the blank penalties to zero and continue"
        '
        'Lab_Back
        '
        Me.Lab_Back.AutoSize = True
        Me.Lab_Back.BackColor = System.Drawing.Color.Transparent
        Me.Lab_Back.Location = New System.Drawing.Point(72, 13)
        Me.Lab_Back.Name = "Lab_Back"
        Me.Lab_Back.Size = New System.Drawing.Size(266, 13)
        Me.Lab_Back.TabIndex = 3
        Me.Lab_Back.Text = "Return to the marks sheet and enter the missing values"
        '
        'Lab_Void
        '
        Me.Lab_Void.AutoSize = True
        Me.Lab_Void.BackColor = System.Drawing.Color.Transparent
        Me.Lab_Void.Location = New System.Drawing.Point(72, 61)
        Me.Lab_Void.Name = "Lab_Void"
        Me.Lab_Void.Size = New System.Drawing.Size(311, 26)
        Me.Lab_Void.TabIndex = 3
        Me.Lab_Void.Text = "Leave the missing entries blank (Void) and continue - the sheet" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "will excluded from results calcula" &
    "tions until it has been completed"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.Exclamation_triangle
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox1.Location = New System.Drawing.Point(16, 18)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(33, 33)
        Me.PictureBox1.TabIndex = 4
        Me.PictureBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label1.Location = New System.Drawing.Point(56, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(339, 41)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Pilots marks sheets are complete when there is a mark or a penalty in EVERY text-b" &
    "ox on the form. Empty slots are not interpreted as a zero, they must all have a " &
    "mark or a zero entered."
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(17, 110)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(205, 13)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Please select one of the following options:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label2.Location = New System.Drawing.Point(15, 58)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(369, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Incomplete Pilots marks sheets are always excluded from results calculations."
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.Panel1.Controls.Add(Me.Btn_Back)
        Me.Panel1.Controls.Add(Me.Lab_Void)
        Me.Panel1.Controls.Add(Me.Btn_Auto)
        Me.Panel1.Controls.Add(Me.Lab_Back)
        Me.Panel1.Controls.Add(Me.Btn_Void)
        Me.Panel1.Controls.Add(Me.Lab_Auto)
        Me.Panel1.Location = New System.Drawing.Point(-1, 134)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(426, 98)
        Me.Panel1.TabIndex = 7
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Silver
        Me.Panel2.Location = New System.Drawing.Point(57, 83)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(300, 1)
        Me.Panel2.TabIndex = 8
        '
        'Frm_MarksPenaltiesBlank
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Honeydew
        Me.CancelButton = Me.Btn_Back
        Me.ClientSize = New System.Drawing.Size(411, 232)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Lab_Message)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_MarksPenaltiesBlank"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "   This Marks Sheet is not complete !"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Btn_Back As Button
    Friend WithEvents Btn_Auto As Button
    Friend WithEvents Btn_Void As Button
    Friend WithEvents Lab_Message As Label
    Friend WithEvents Lab_Auto As Label
    Friend WithEvents Lab_Back As Label
    Friend WithEvents Lab_Void As Label
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents Label2 As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel2 As Panel
End Class
