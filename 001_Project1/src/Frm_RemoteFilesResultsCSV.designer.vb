<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_RemoteFilesResultsCSV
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_RemoteFilesResultsCSV))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Txt_RtsDelimeter = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Combo_Reports = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Rad_RepSortAlph = New System.Windows.Forms.RadioButton()
        Me.Rad_RepSortNum = New System.Windows.Forms.RadioButton()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.HdrStrip_1 = New System.Windows.Forms.Label()
        Me.Btn_Output = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Lab_Source = New System.Windows.Forms.Label()
        Me.Btn_ReviewServerFiles = New System.Windows.Forms.Button()
        Me.Lab_FileSent = New System.Windows.Forms.Label()
        Me.Timer_FileSent = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Txt_RtsDelimeter)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.Combo_Reports)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.HdrStrip_1)
        Me.Panel1.Location = New System.Drawing.Point(6, 8)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(345, 124)
        Me.Panel1.TabIndex = 0
        '
        'Txt_RtsDelimeter
        '
        Me.Txt_RtsDelimeter.BackColor = System.Drawing.Color.Ivory
        Me.Txt_RtsDelimeter.Location = New System.Drawing.Point(280, 96)
        Me.Txt_RtsDelimeter.MaxLength = 3
        Me.Txt_RtsDelimeter.Name = "Txt_RtsDelimeter"
        Me.Txt_RtsDelimeter.Size = New System.Drawing.Size(29, 20)
        Me.Txt_RtsDelimeter.TabIndex = 597
        Me.Txt_RtsDelimeter.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Txt_RtsDelimeter.WordWrap = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(11, 99)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(219, 13)
        Me.Label3.TabIndex = 596
        Me.Label3.Text = "You can enter a different ASCII number here:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(11, 83)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(252, 13)
        Me.Label10.TabIndex = 596
        Me.Label10.Text = "The 'TWG' default delimiter is semicolon ASCII (059)"
        '
        'Combo_Reports
        '
        Me.Combo_Reports.BackColor = System.Drawing.Color.LavenderBlush
        Me.Combo_Reports.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_Reports.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Combo_Reports.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Combo_Reports.FormattingEnabled = True
        Me.Combo_Reports.Location = New System.Drawing.Point(10, 48)
        Me.Combo_Reports.MaxDropDownItems = 15
        Me.Combo_Reports.Name = "Combo_Reports"
        Me.Combo_Reports.Size = New System.Drawing.Size(299, 21)
        Me.Combo_Reports.TabIndex = 552
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(11, 31)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(85, 13)
        Me.Label2.TabIndex = 551
        Me.Label2.Text = "Results Reports:"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Rad_RepSortAlph)
        Me.Panel3.Controls.Add(Me.Rad_RepSortNum)
        Me.Panel3.Controls.Add(Me.Label7)
        Me.Panel3.Location = New System.Drawing.Point(133, 27)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(172, 24)
        Me.Panel3.TabIndex = 553
        '
        'Rad_RepSortAlph
        '
        Me.Rad_RepSortAlph.AutoSize = True
        Me.Rad_RepSortAlph.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rad_RepSortAlph.ForeColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(168, Byte), Integer))
        Me.Rad_RepSortAlph.Location = New System.Drawing.Point(99, 3)
        Me.Rad_RepSortAlph.Name = "Rad_RepSortAlph"
        Me.Rad_RepSortAlph.Size = New System.Drawing.Size(69, 16)
        Me.Rad_RepSortAlph.TabIndex = 540
        Me.Rad_RepSortAlph.TabStop = True
        Me.Rad_RepSortAlph.Text = "Alpha / title"
        Me.Rad_RepSortAlph.UseVisualStyleBackColor = True
        '
        'Rad_RepSortNum
        '
        Me.Rad_RepSortNum.AutoSize = True
        Me.Rad_RepSortNum.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rad_RepSortNum.ForeColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(168, Byte), Integer))
        Me.Rad_RepSortNum.Location = New System.Drawing.Point(36, 3)
        Me.Rad_RepSortNum.Name = "Rad_RepSortNum"
        Me.Rad_RepSortNum.Size = New System.Drawing.Size(58, 16)
        Me.Rad_RepSortNum.TabIndex = 541
        Me.Rad_RepSortNum.TabStop = True
        Me.Rad_RepSortNum.Text = "Numeric"
        Me.Rad_RepSortNum.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(168, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(5, 5)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(25, 12)
        Me.Label7.TabIndex = 539
        Me.Label7.Text = "Sort:"
        '
        'HdrStrip_1
        '
        Me.HdrStrip_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HdrStrip_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HdrStrip_1.ForeColor = System.Drawing.Color.White
        Me.HdrStrip_1.Location = New System.Drawing.Point(0, 0)
        Me.HdrStrip_1.Name = "HdrStrip_1"
        Me.HdrStrip_1.Size = New System.Drawing.Size(345, 23)
        Me.HdrStrip_1.TabIndex = 550
        Me.HdrStrip_1.Text = "  Choose a Report, create and send a CSV Results file"
        Me.HdrStrip_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Btn_Output
        '
        Me.Btn_Output.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_Output.ForeColor = System.Drawing.Color.DarkBlue
        Me.Btn_Output.Image = CType(resources.GetObject("Btn_Output.Image"), System.Drawing.Image)
        Me.Btn_Output.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_Output.Location = New System.Drawing.Point(6, 168)
        Me.Btn_Output.Name = "Btn_Output"
        Me.Btn_Output.Size = New System.Drawing.Size(188, 23)
        Me.Btn_Output.TabIndex = 574
        Me.Btn_Output.Text = "     Create and send CSV Results file"
        Me.Btn_Output.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_Output.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DarkRed
        Me.Label1.Location = New System.Drawing.Point(9, 136)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(101, 12)
        Me.Label1.TabIndex = 555
        Me.Label1.Text = "Remote target location:"
        '
        'Lab_Source
        '
        Me.Lab_Source.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_Source.ForeColor = System.Drawing.Color.DarkRed
        Me.Lab_Source.Location = New System.Drawing.Point(10, 148)
        Me.Lab_Source.Name = "Lab_Source"
        Me.Lab_Source.Size = New System.Drawing.Size(340, 13)
        Me.Lab_Source.TabIndex = 554
        Me.Lab_Source.Text = "http://www.some_uri.com/folder"
        '
        'Btn_ReviewServerFiles
        '
        Me.Btn_ReviewServerFiles.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_ReviewServerFiles.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn_ReviewServerFiles.Image = CType(resources.GetObject("Btn_ReviewServerFiles.Image"), System.Drawing.Image)
        Me.Btn_ReviewServerFiles.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_ReviewServerFiles.Location = New System.Drawing.Point(198, 168)
        Me.Btn_ReviewServerFiles.Name = "Btn_ReviewServerFiles"
        Me.Btn_ReviewServerFiles.Size = New System.Drawing.Size(153, 23)
        Me.Btn_ReviewServerFiles.TabIndex = 575
        Me.Btn_ReviewServerFiles.Text = "Explore files at the Server"
        Me.Btn_ReviewServerFiles.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Btn_ReviewServerFiles.UseVisualStyleBackColor = True
        '
        'Lab_FileSent
        '
        Me.Lab_FileSent.AutoSize = True
        Me.Lab_FileSent.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_FileSent.ForeColor = System.Drawing.Color.MediumBlue
        Me.Lab_FileSent.Location = New System.Drawing.Point(9, 198)
        Me.Lab_FileSent.Name = "Lab_FileSent"
        Me.Lab_FileSent.Size = New System.Drawing.Size(233, 13)
        Me.Lab_FileSent.TabIndex = 576
        Me.Lab_FileSent.Text = "The Results file has been created and delivered"
        '
        'Timer_FileSent
        '
        '
        'Frm_RemoteFilesResultsCSV
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(357, 220)
        Me.Controls.Add(Me.Lab_FileSent)
        Me.Controls.Add(Me.Btn_ReviewServerFiles)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Btn_Output)
        Me.Controls.Add(Me.Lab_Source)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_RemoteFilesResultsCSV"
        Me.Text = "     Remote Tablet System ODF Results File management"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents HdrStrip_1 As System.Windows.Forms.Label
    Friend WithEvents Combo_Reports As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Rad_RepSortAlph As System.Windows.Forms.RadioButton
    Friend WithEvents Rad_RepSortNum As System.Windows.Forms.RadioButton
    Public WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Btn_Output As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Lab_Source As System.Windows.Forms.Label
    Friend WithEvents Btn_ReviewServerFiles As System.Windows.Forms.Button
    Friend WithEvents Lab_FileSent As System.Windows.Forms.Label
    Friend WithEvents Txt_RtsDelimeter As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Timer_FileSent As Timer
End Class
