<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_TitleEditOutput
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_TitleEditOutput))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Txt_ReportTitle = New System.Windows.Forms.TextBox()
        Me.Btn_Approve = New System.Windows.Forms.Button()
        Me.Btn_Restore = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Lab_DefaultTitle = New System.Windows.Forms.Label()
        Me.Lab_RestoreInstruction = New System.Windows.Forms.Label()
        Me.Btn_DisableEditing = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label1.Location = New System.Drawing.Point(16, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(345, 15)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Here is the title currently set for the Report you have requested."
        '
        'Txt_ReportTitle
        '
        Me.Txt_ReportTitle.BackColor = System.Drawing.Color.Ivory
        Me.Txt_ReportTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_ReportTitle.ForeColor = System.Drawing.Color.DarkBlue
        Me.Txt_ReportTitle.Location = New System.Drawing.Point(12, 71)
        Me.Txt_ReportTitle.MaxLength = 300
        Me.Txt_ReportTitle.Name = "Txt_ReportTitle"
        Me.Txt_ReportTitle.Size = New System.Drawing.Size(384, 21)
        Me.Txt_ReportTitle.TabIndex = 0
        '
        'Btn_Approve
        '
        Me.Btn_Approve.ForeColor = System.Drawing.Color.DarkBlue
        Me.Btn_Approve.Location = New System.Drawing.Point(402, 70)
        Me.Btn_Approve.Name = "Btn_Approve"
        Me.Btn_Approve.Size = New System.Drawing.Size(97, 23)
        Me.Btn_Approve.TabIndex = 1
        Me.Btn_Approve.Text = "Approve and Go"
        Me.ToolTip1.SetToolTip(Me.Btn_Approve, "Click to Accept the given title." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Alternatively you can edit/revise" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the displayed title and this will" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "be used in all future Outputs")
        Me.Btn_Approve.UseVisualStyleBackColor = True
        '
        'Btn_Restore
        '
        Me.Btn_Restore.Location = New System.Drawing.Point(12, 98)
        Me.Btn_Restore.Name = "Btn_Restore"
        Me.Btn_Restore.Size = New System.Drawing.Size(110, 23)
        Me.Btn_Restore.TabIndex = 4
        Me.Btn_Restore.Text = "Restore default title"
        Me.ToolTip1.SetToolTip(Me.Btn_Restore, "Click this button to restore the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "default DRARATIA title in the Output")
        Me.Btn_Restore.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox1.Location = New System.Drawing.Point(436, 11)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(61, 43)
        Me.PictureBox1.TabIndex = 550
        Me.PictureBox1.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label3.Location = New System.Drawing.Point(16, 29)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(395, 30)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "You can change it if you wish or click to restore DRARATIA's default title, then" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "click the Approve button to" &
    " Save the result and proceed."
        '
        'Lab_DefaultTitle
        '
        Me.Lab_DefaultTitle.AutoSize = True
        Me.Lab_DefaultTitle.Location = New System.Drawing.Point(126, 103)
        Me.Lab_DefaultTitle.Name = "Lab_DefaultTitle"
        Me.Lab_DefaultTitle.Size = New System.Drawing.Size(39, 13)
        Me.Lab_DefaultTitle.TabIndex = 551
        Me.Lab_DefaultTitle.Text = "Label4"
        '
        'Lab_RestoreInstruction
        '
        Me.Lab_RestoreInstruction.AutoSize = True
        Me.Lab_RestoreInstruction.BackColor = System.Drawing.Color.Transparent
        Me.Lab_RestoreInstruction.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_RestoreInstruction.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_RestoreInstruction.Location = New System.Drawing.Point(126, 126)
        Me.Lab_RestoreInstruction.Name = "Lab_RestoreInstruction"
        Me.Lab_RestoreInstruction.Size = New System.Drawing.Size(290, 15)
        Me.Lab_RestoreInstruction.TabIndex = 553
        Me.Lab_RestoreInstruction.Text = "Use the Toolbox menu to restore Output Title editing"
        Me.Lab_RestoreInstruction.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Btn_DisableEditing
        '
        Me.Btn_DisableEditing.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_DisableEditing.ForeColor = System.Drawing.Color.DarkRed
        Me.Btn_DisableEditing.Location = New System.Drawing.Point(12, 123)
        Me.Btn_DisableEditing.Name = "Btn_DisableEditing"
        Me.Btn_DisableEditing.Size = New System.Drawing.Size(110, 23)
        Me.Btn_DisableEditing.TabIndex = 554
        Me.Btn_DisableEditing.Text = "Stop using this form"
        Me.ToolTip1.SetToolTip(Me.Btn_DisableEditing, "Click the button to STOP showing this title" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "editing step during the Output process." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "You can r" &
        "evert to show this editing form" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "again using the Toolbox menu")
        Me.Btn_DisableEditing.UseVisualStyleBackColor = True
        '
        'Frm_TitleEditOutput
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Honeydew
        Me.ClientSize = New System.Drawing.Size(509, 150)
        Me.Controls.Add(Me.Btn_DisableEditing)
        Me.Controls.Add(Me.Lab_RestoreInstruction)
        Me.Controls.Add(Me.Lab_DefaultTitle)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Btn_Restore)
        Me.Controls.Add(Me.Btn_Approve)
        Me.Controls.Add(Me.Txt_ReportTitle)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "Frm_TitleEditOutput"
        Me.Text = "   Approve the Report title or edit / change it as required"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents Txt_ReportTitle As TextBox
    Friend WithEvents Btn_Approve As Button
    Friend WithEvents Btn_Restore As Button
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Lab_DefaultTitle As Label
    Friend WithEvents Lab_RestoreInstruction As Label
    Friend WithEvents Btn_DisableEditing As Button
    Friend WithEvents ToolTip1 As ToolTip
End Class
