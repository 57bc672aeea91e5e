<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_PilotImportDRARATIA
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_PilotImportDRARATIA))
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Btn_Clear = New System.Windows.Forms.Button()
        Me.Btn_Import = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.LstV_PltList = New System.Windows.Forms.ListView()
        Me.PilotName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Sex = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Junior = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.MemNo = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.MemReg = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.AcType = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.AcReg = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Lev1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Lev2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Team = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Lab_SelectedCount = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.HdrStrip_1 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Pbx_Help = New System.Windows.Forms.PictureBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Rookie = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Panel1.SuspendLayout()
        CType(Me.Pbx_Help, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(319, 49)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(85, 13)
        Me.Label2.TabIndex = 61
        Me.Label2.Text = "Level(s) entered"
        '
        'Btn_Clear
        '
        Me.Btn_Clear.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_Clear.ForeColor = System.Drawing.Color.DarkRed
        Me.Btn_Clear.Image = CType(resources.GetObject("Btn_Clear.Image"), System.Drawing.Image)
        Me.Btn_Clear.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_Clear.Location = New System.Drawing.Point(549, 460)
        Me.Btn_Clear.Name = "Btn_Clear"
        Me.Btn_Clear.Size = New System.Drawing.Size(115, 23)
        Me.Btn_Clear.TabIndex = 132
        Me.Btn_Clear.Text = "Clear all selections"
        Me.Btn_Clear.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Btn_Clear, "Clear all selections from the list")
        Me.Btn_Clear.UseVisualStyleBackColor = True
        '
        'Btn_Import
        '
        Me.Btn_Import.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_Import.Image = CType(resources.GetObject("Btn_Import.Image"), System.Drawing.Image)
        Me.Btn_Import.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_Import.Location = New System.Drawing.Point(7, 460)
        Me.Btn_Import.Name = "Btn_Import"
        Me.Btn_Import.Size = New System.Drawing.Size(150, 24)
        Me.Btn_Import.TabIndex = 52
        Me.Btn_Import.Text = "Import the selected Pilots"
        Me.Btn_Import.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Btn_Import, "Imports the selected Pilots into the Registration form in your open contest")
        Me.Btn_Import.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label4.Location = New System.Drawing.Point(12, 356)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(560, 13)
        Me.Label4.TabIndex = 120
        Me.Label4.Text = "Hold down the CTRL key to select multiple Pilots or the SHIFT key to make blocks " & _
    "of Pilots to Import into your contest"
        '
        'LstV_PltList
        '
        Me.LstV_PltList.BackColor = System.Drawing.Color.Ivory
        Me.LstV_PltList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.PilotName, Me.Sex, Me.Junior, Me.Rookie, Me.MemNo, Me.MemReg, Me.AcType, Me.AcReg, Me.Lev1, Me.Lev2, Me.Team})
        Me.LstV_PltList.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LstV_PltList.FullRowSelect = True
        Me.LstV_PltList.GridLines = True
        Me.LstV_PltList.HideSelection = False
        Me.LstV_PltList.Location = New System.Drawing.Point(9, 50)
        Me.LstV_PltList.Name = "LstV_PltList"
        Me.LstV_PltList.Size = New System.Drawing.Size(682, 300)
        Me.LstV_PltList.TabIndex = 130
        Me.LstV_PltList.UseCompatibleStateImageBehavior = False
        Me.LstV_PltList.View = System.Windows.Forms.View.Details
        '
        'PilotName
        '
        Me.PilotName.Text = "Pilot's Name"
        Me.PilotName.Width = 135
        '
        'Sex
        '
        Me.Sex.Text = "Sex"
        Me.Sex.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Sex.Width = 34
        '
        'Junior
        '
        Me.Junior.Text = "Jnr"
        Me.Junior.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Junior.Width = 40
        '
        'MemNo
        '
        Me.MemNo.Text = "Mem.№"
        Me.MemNo.Width = 50
        '
        'MemReg
        '
        Me.MemReg.Text = "Chapter"
        '
        'AcType
        '
        Me.AcType.Text = "A/c Type"
        Me.AcType.Width = 90
        '
        'AcReg
        '
        Me.AcReg.Text = "A/c Reg'n"
        Me.AcReg.Width = 70
        '
        'Lev1
        '
        Me.Lev1.Text = "Level-1"
        Me.Lev1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Lev1.Width = 50
        '
        'Lev2
        '
        Me.Lev2.Text = "Level-2"
        Me.Lev2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Lev2.Width = 50
        '
        'Team
        '
        Me.Team.Text = "Team"
        Me.Team.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Team.Width = 42
        '
        'Lab_SelectedCount
        '
        Me.Lab_SelectedCount.AutoSize = True
        Me.Lab_SelectedCount.Location = New System.Drawing.Point(159, 465)
        Me.Lab_SelectedCount.Name = "Lab_SelectedCount"
        Me.Lab_SelectedCount.Size = New System.Drawing.Size(83, 13)
        Me.Lab_SelectedCount.TabIndex = 131
        Me.Lab_SelectedCount.Text = "Text set in code"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.LstV_PltList)
        Me.Panel1.Controls.Add(Me.HdrStrip_1)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Location = New System.Drawing.Point(7, 78)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(701, 376)
        Me.Panel1.TabIndex = 133
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(15, 30)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(212, 13)
        Me.Label3.TabIndex = 548
        Me.Label3.Text = "Click any column header to sort by that field"
        '
        'HdrStrip_1
        '
        Me.HdrStrip_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HdrStrip_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HdrStrip_1.ForeColor = System.Drawing.Color.White
        Me.HdrStrip_1.Location = New System.Drawing.Point(0, 0)
        Me.HdrStrip_1.Name = "HdrStrip_1"
        Me.HdrStrip_1.Size = New System.Drawing.Size(700, 23)
        Me.HdrStrip_1.TabIndex = 553
        Me.HdrStrip_1.Text = "  Pilots in:"
        Me.HdrStrip_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.SeaShell
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.DarkRed
        Me.Label6.Location = New System.Drawing.Point(149, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 13)
        Me.Label6.TabIndex = 136
        Me.Label6.Text = "before you start!"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.SeaShell
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label1.Location = New System.Drawing.Point(10, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(146, 13)
        Me.Label1.TabIndex = 135
        Me.Label1.Text = "Important points to note "
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.SeaShell
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label5.Location = New System.Drawing.Point(16, 25)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(594, 13)
        Me.Label5.TabIndex = 135
        Me.Label5.Text = "●  The Pilots that you select will be checked against the names already in your co" & _
    "ntest, and exact duplicates will be avoided."
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.SeaShell
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label8.Location = New System.Drawing.Point(16, 40)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(599, 13)
        Me.Label8.TabIndex = 135
        Me.Label8.Text = "●  Once Imported and Saved a Pilot can NOT be deleted, but can be edited to create" & _
    " an alternative Pilot or set to non-Active."
        '
        'Pbx_Help
        '
        Me.Pbx_Help.BackgroundImage = CType(resources.GetObject("Pbx_Help.BackgroundImage"), System.Drawing.Image)
        Me.Pbx_Help.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Pbx_Help.Location = New System.Drawing.Point(684, 460)
        Me.Pbx_Help.Name = "Pbx_Help"
        Me.Pbx_Help.Size = New System.Drawing.Size(23, 23)
        Me.Pbx_Help.TabIndex = 578
        Me.Pbx_Help.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.SeaShell
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Location = New System.Drawing.Point(7, 6)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(701, 66)
        Me.Panel2.TabIndex = 579
        '
        'Rookie
        '
        Me.Rookie.Text = "Rky"
        Me.Rookie.Width = 40
        '
        'Frm_PilotImportDRARATIA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(715, 492)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Pbx_Help)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Btn_Clear)
        Me.Controls.Add(Me.Lab_SelectedCount)
        Me.Controls.Add(Me.Btn_Import)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_PilotImportDRARATIA"
        Me.Text = "    Find and Import Pilots details for Registration in [your contest]"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.Pbx_Help, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Btn_Import As System.Windows.Forms.Button
    Public WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents LstV_PltList As System.Windows.Forms.ListView
    Friend WithEvents PilotName As System.Windows.Forms.ColumnHeader
    Friend WithEvents Sex As System.Windows.Forms.ColumnHeader
    Friend WithEvents MemNo As System.Windows.Forms.ColumnHeader
    Friend WithEvents MemReg As System.Windows.Forms.ColumnHeader
    Friend WithEvents AcType As System.Windows.Forms.ColumnHeader
    Friend WithEvents AcReg As System.Windows.Forms.ColumnHeader
    Friend WithEvents Lev1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Lev2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Team As System.Windows.Forms.ColumnHeader
    Friend WithEvents Lab_SelectedCount As System.Windows.Forms.Label
    Friend WithEvents Btn_Clear As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents HdrStrip_1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Pbx_Help As System.Windows.Forms.PictureBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Junior As System.Windows.Forms.ColumnHeader
    Friend WithEvents Rookie As System.Windows.Forms.ColumnHeader
End Class
