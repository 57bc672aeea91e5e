<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_KpFkFuDataProb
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_KpFkFuDataProb))
        Me.Lab_Top = New System.Windows.Forms.Label()
        Me.Lab_Master = New System.Windows.Forms.Label()
        Me.Lab_Origin = New System.Windows.Forms.Label()
        Me.Lab_Btm = New System.Windows.Forms.Label()
        Me.Pan_VertLine = New System.Windows.Forms.Panel()
        Me.Btn_Update = New System.Windows.Forms.Button()
        Me.Lab_Instr = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Btn_ExitNoChange = New System.Windows.Forms.Button()
        Me.Btn_Exit = New System.Windows.Forms.Button()
        Me.Lab_Sequence = New System.Windows.Forms.Label()
        Me.Lab_Pilot = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Lab_Top
        '
        Me.Lab_Top.BackColor = System.Drawing.Color.SeaShell
        Me.Lab_Top.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_Top.Location = New System.Drawing.Point(2, 5)
        Me.Lab_Top.Name = "Lab_Top"
        Me.Lab_Top.Size = New System.Drawing.Size(207, 40)
        Me.Lab_Top.TabIndex = 0
        Me.Lab_Top.Text = "Error info - set in code ..."
        Me.Lab_Top.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Lab_Master
        '
        Me.Lab_Master.BackColor = System.Drawing.Color.Transparent
        Me.Lab_Master.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_Master.ForeColor = System.Drawing.Color.MediumBlue
        Me.Lab_Master.Location = New System.Drawing.Point(134, 128)
        Me.Lab_Master.Name = "Lab_Master"
        Me.Lab_Master.Size = New System.Drawing.Size(65, 24)
        Me.Lab_Master.TabIndex = 0
        Me.Lab_Master.Text = "Already stored" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "K-factors"
        Me.Lab_Master.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Lab_Origin
        '
        Me.Lab_Origin.BackColor = System.Drawing.Color.Transparent
        Me.Lab_Origin.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_Origin.ForeColor = System.Drawing.Color.MediumBlue
        Me.Lab_Origin.Location = New System.Drawing.Point(35, 128)
        Me.Lab_Origin.Name = "Lab_Origin"
        Me.Lab_Origin.Size = New System.Drawing.Size(45, 28)
        Me.Lab_Origin.TabIndex = 0
        Me.Lab_Origin.Text = "Set in code"
        Me.Lab_Origin.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Lab_Btm
        '
        Me.Lab_Btm.BackColor = System.Drawing.Color.SeaShell
        Me.Lab_Btm.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_Btm.Location = New System.Drawing.Point(8, 49)
        Me.Lab_Btm.Name = "Lab_Btm"
        Me.Lab_Btm.Size = New System.Drawing.Size(193, 13)
        Me.Lab_Btm.TabIndex = 0
        Me.Lab_Btm.Text = "The K-factors below in red are incorrect"
        Me.Lab_Btm.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Pan_VertLine
        '
        Me.Pan_VertLine.BackColor = System.Drawing.Color.Gainsboro
        Me.Pan_VertLine.Location = New System.Drawing.Point(106, 167)
        Me.Pan_VertLine.Name = "Pan_VertLine"
        Me.Pan_VertLine.Size = New System.Drawing.Size(1, 180)
        Me.Pan_VertLine.TabIndex = 1
        '
        'Btn_Update
        '
        Me.Btn_Update.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_Update.ForeColor = System.Drawing.Color.Maroon
        Me.Btn_Update.Location = New System.Drawing.Point(124, 428)
        Me.Btn_Update.Name = "Btn_Update"
        Me.Btn_Update.Size = New System.Drawing.Size(103, 35)
        Me.Btn_Update.TabIndex = 4
        Me.Btn_Update.Text = "Modify the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Master Record"
        Me.ToolTip1.SetToolTip(Me.Btn_Update, "Click this button to update all stored Pilot records for" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "this sequence to be the same as the" &
        " Master set above-left.")
        Me.Btn_Update.UseVisualStyleBackColor = True
        '
        'Lab_Instr
        '
        Me.Lab_Instr.BackColor = System.Drawing.Color.Transparent
        Me.Lab_Instr.ForeColor = System.Drawing.Color.MediumBlue
        Me.Lab_Instr.Location = New System.Drawing.Point(12, 382)
        Me.Lab_Instr.Name = "Lab_Instr"
        Me.Lab_Instr.Size = New System.Drawing.Size(209, 43)
        Me.Lab_Instr.TabIndex = 0
        Me.Lab_Instr.Text = "If you change this Master Record you must revise ALL Pilots stored K-factors for t" &
    "his sequence to match the new Master K's."
        Me.Lab_Instr.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Btn_ExitNoChange
        '
        Me.Btn_ExitNoChange.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_ExitNoChange.ForeColor = System.Drawing.Color.MediumBlue
        Me.Btn_ExitNoChange.Location = New System.Drawing.Point(9, 428)
        Me.Btn_ExitNoChange.Name = "Btn_ExitNoChange"
        Me.Btn_ExitNoChange.Size = New System.Drawing.Size(109, 35)
        Me.Btn_ExitNoChange.TabIndex = 3
        Me.Btn_ExitNoChange.Text = "Do not change" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Master Record"
        Me.ToolTip1.SetToolTip(Me.Btn_ExitNoChange, "Exit without change")
        Me.Btn_ExitNoChange.UseVisualStyleBackColor = True
        '
        'Btn_Exit
        '
        Me.Btn_Exit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_Exit.Location = New System.Drawing.Point(192, 467)
        Me.Btn_Exit.Name = "Btn_Exit"
        Me.Btn_Exit.Size = New System.Drawing.Size(34, 21)
        Me.Btn_Exit.TabIndex = 5
        Me.Btn_Exit.Text = "Exit"
        Me.ToolTip1.SetToolTip(Me.Btn_Exit, "Exit without change")
        Me.Btn_Exit.UseVisualStyleBackColor = True
        '
        'Lab_Sequence
        '
        Me.Lab_Sequence.AutoSize = True
        Me.Lab_Sequence.BackColor = System.Drawing.Color.Transparent
        Me.Lab_Sequence.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_Sequence.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_Sequence.Location = New System.Drawing.Point(68, 82)
        Me.Lab_Sequence.Name = "Lab_Sequence"
        Me.Lab_Sequence.Size = New System.Drawing.Size(125, 13)
        Me.Lab_Sequence.TabIndex = 0
        Me.Lab_Sequence.Text = "Number - set in code"
        Me.Lab_Sequence.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lab_Pilot
        '
        Me.Lab_Pilot.AutoSize = True
        Me.Lab_Pilot.BackColor = System.Drawing.Color.Transparent
        Me.Lab_Pilot.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_Pilot.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_Pilot.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Lab_Pilot.Location = New System.Drawing.Point(68, 97)
        Me.Lab_Pilot.Name = "Lab_Pilot"
        Me.Lab_Pilot.Size = New System.Drawing.Size(157, 13)
        Me.Lab_Pilot.TabIndex = 0
        Me.Lab_Pilot.Text = "No and name - set in code"
        Me.Lab_Pilot.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(12, 82)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Sequence:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(14, 97)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(30, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Pilot:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.SeaShell
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Lab_Top)
        Me.Panel1.Controls.Add(Me.Lab_Btm)
        Me.Panel1.Location = New System.Drawing.Point(9, 7)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(212, 68)
        Me.Panel1.TabIndex = 6
        '
        'Frm_KpFkFuDataProb
        '
        Me.AcceptButton = Me.Btn_ExitNoChange
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(236, 495)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Lab_Pilot)
        Me.Controls.Add(Me.Lab_Sequence)
        Me.Controls.Add(Me.Pan_VertLine)
        Me.Controls.Add(Me.Lab_Origin)
        Me.Controls.Add(Me.Lab_Master)
        Me.Controls.Add(Me.Btn_Exit)
        Me.Controls.Add(Me.Btn_ExitNoChange)
        Me.Controls.Add(Me.Lab_Instr)
        Me.Controls.Add(Me.Btn_Update)
        Me.ForeColor = System.Drawing.Color.Maroon
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_KpFkFuDataProb"
        Me.Text = "    There's a problem with this data ..."
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Lab_Top As System.Windows.Forms.Label
    Friend WithEvents Lab_Master As System.Windows.Forms.Label
    Friend WithEvents Lab_Origin As System.Windows.Forms.Label
    Friend WithEvents Lab_Btm As System.Windows.Forms.Label
    Friend WithEvents Pan_VertLine As System.Windows.Forms.Panel
    Friend WithEvents Btn_Update As System.Windows.Forms.Button
    Friend WithEvents Lab_Instr As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Btn_ExitNoChange As System.Windows.Forms.Button
    Friend WithEvents Btn_Exit As System.Windows.Forms.Button
    Friend WithEvents Lab_Sequence As System.Windows.Forms.Label
    Friend WithEvents Lab_Pilot As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
End Class
