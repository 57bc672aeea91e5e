<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_KpOutputSelector
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_KpOutputSelector))
        Me.Chk_Knwn = New System.Windows.Forms.CheckBox()
        Me.Chk_Free = New System.Windows.Forms.CheckBox()
        Me.Chk_OKPs = New System.Windows.Forms.CheckBox()
        Me.Btn_MakeReport = New System.Windows.Forms.Button()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Chk_Knwn
        '
        Me.Chk_Knwn.AutoSize = True
        Me.Chk_Knwn.Location = New System.Drawing.Point(150, 36)
        Me.Chk_Knwn.Name = "Chk_Knwn"
        Me.Chk_Knwn.Size = New System.Drawing.Size(227, 17)
        Me.Chk_Knwn.TabIndex = 0
        Me.Chk_Knwn.Text = "Known and Unknown sequence K-Factors"
        Me.ToolTip1.SetToolTip(Me.Chk_Knwn, "Tick the box to report on known sequence K-factors")
        Me.Chk_Knwn.UseVisualStyleBackColor = True
        '
        'Chk_Free
        '
        Me.Chk_Free.AutoSize = True
        Me.Chk_Free.Location = New System.Drawing.Point(150, 55)
        Me.Chk_Free.Name = "Chk_Free"
        Me.Chk_Free.Size = New System.Drawing.Size(228, 17)
        Me.Chk_Free.TabIndex = 1
        Me.Chk_Free.Text = "Free Known and Unknown, Free K-Factors"
        Me.ToolTip1.SetToolTip(Me.Chk_Free, "Tick the box to report on Free sequence K-factors")
        Me.Chk_Free.UseVisualStyleBackColor = True
        '
        'Chk_OKPs
        '
        Me.Chk_OKPs.AutoSize = True
        Me.Chk_OKPs.Location = New System.Drawing.Point(150, 74)
        Me.Chk_OKPs.Name = "Chk_OKPs"
        Me.Chk_OKPs.Size = New System.Drawing.Size(224, 17)
        Me.Chk_OKPs.TabIndex = 2
        Me.Chk_OKPs.Text = "Overall sequence K-Factors and Penalties"
        Me.ToolTip1.SetToolTip(Me.Chk_OKPs, "Tick the box to report on all sequence overall K-factors and Penalties")
        Me.Chk_OKPs.UseVisualStyleBackColor = True
        '
        'Btn_MakeReport
        '
        Me.Btn_MakeReport.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_MakeReport.Location = New System.Drawing.Point(410, 75)
        Me.Btn_MakeReport.Name = "Btn_MakeReport"
        Me.Btn_MakeReport.Size = New System.Drawing.Size(44, 22)
        Me.Btn_MakeReport.TabIndex = 3
        Me.Btn_MakeReport.Text = "Go"
        Me.ToolTip1.SetToolTip(Me.Btn_MakeReport, "Preview or Print the report")
        Me.Btn_MakeReport.UseVisualStyleBackColor = True
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(12, 13)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(113, 82)
        Me.PictureBox1.TabIndex = 5
        Me.PictureBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(140, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(165, 13)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "For all sequences in this Contest -"
        '
        'Frm_KpOutputSelector
        '
        Me.AcceptButton = Me.Btn_MakeReport
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(466, 108)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Btn_MakeReport)
        Me.Controls.Add(Me.Chk_OKPs)
        Me.Controls.Add(Me.Chk_Free)
        Me.Controls.Add(Me.Chk_Knwn)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_KpOutputSelector"
        Me.Text = "      Output a Report to show all these features"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Chk_Knwn As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_Free As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_OKPs As System.Windows.Forms.CheckBox
    Friend WithEvents Btn_MakeReport As System.Windows.Forms.Button
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
