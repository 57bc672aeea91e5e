<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Frm_FO_MixedLevListGroups
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_FO_MixedLevListGroups))
        Me.LstV_FlyOrdGrps = New System.Windows.Forms.ListView()
        Me.GrpNo = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.SeqNo = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.GrpTitle = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Filed = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Btn_MakeGroup = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Btn_ClearAll = New System.Windows.Forms.Button()
        Me.Btn_EditGroup = New System.Windows.Forms.Button()
        Me.Lab_NoneEstablished = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Pbx_Help = New System.Windows.Forms.PictureBox()
        Me.Btn_CloseForm = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        CType(Me.Pbx_Help, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'LstV_FlyOrdGrps
        '
        Me.LstV_FlyOrdGrps.AllowDrop = True
        Me.LstV_FlyOrdGrps.BackColor = System.Drawing.Color.Ivory
        Me.LstV_FlyOrdGrps.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.GrpNo, Me.SeqNo, Me.GrpTitle, Me.Filed})
        Me.LstV_FlyOrdGrps.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LstV_FlyOrdGrps.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LstV_FlyOrdGrps.FullRowSelect = True
        Me.LstV_FlyOrdGrps.GridLines = True
        Me.LstV_FlyOrdGrps.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.LstV_FlyOrdGrps.HideSelection = False
        Me.LstV_FlyOrdGrps.Location = New System.Drawing.Point(9, 193)
        Me.LstV_FlyOrdGrps.Margin = New System.Windows.Forms.Padding(1)
        Me.LstV_FlyOrdGrps.MultiSelect = False
        Me.LstV_FlyOrdGrps.Name = "LstV_FlyOrdGrps"
        Me.LstV_FlyOrdGrps.Size = New System.Drawing.Size(357, 283)
        Me.LstV_FlyOrdGrps.TabIndex = 4
        Me.LstV_FlyOrdGrps.UseCompatibleStateImageBehavior = False
        Me.LstV_FlyOrdGrps.View = System.Windows.Forms.View.Details
        '
        'GrpNo
        '
        Me.GrpNo.Text = "Grp"
        Me.GrpNo.Width = 30
        '
        'SeqNo
        '
        Me.SeqNo.Text = "Sq"
        Me.SeqNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.SeqNo.Width = 26
        '
        'GrpTitle
        '
        Me.GrpTitle.Text = "Group titles and included Sequences"
        Me.GrpTitle.Width = 239
        '
        'Filed
        '
        Me.Filed.Text = "F/O?"
        Me.Filed.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Filed.Width = 41
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.SeaShell
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(95, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(6, 43)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(264, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "● To Edit an existing Mixed Categories Group"
        '
        'Btn_MakeGroup
        '
        Me.Btn_MakeGroup.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_MakeGroup.ForeColor = System.Drawing.Color.DarkBlue
        Me.Btn_MakeGroup.Image = CType(resources.GetObject("Btn_MakeGroup.Image"), System.Drawing.Image)
        Me.Btn_MakeGroup.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Btn_MakeGroup.Location = New System.Drawing.Point(22, 141)
        Me.Btn_MakeGroup.Name = "Btn_MakeGroup"
        Me.Btn_MakeGroup.Size = New System.Drawing.Size(154, 43)
        Me.Btn_MakeGroup.TabIndex = 130
        Me.Btn_MakeGroup.Text = "     Create a new Flying Order" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Group with Mixed Categories "
        Me.Btn_MakeGroup.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Btn_MakeGroup, "Select some sequences to establish" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "a new Mixed Levels Flying Order Group")
        Me.Btn_MakeGroup.UseVisualStyleBackColor = True
        '
        'Btn_ClearAll
        '
        Me.Btn_ClearAll.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_ClearAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_ClearAll.ForeColor = System.Drawing.Color.DarkRed
        Me.Btn_ClearAll.Image = CType(resources.GetObject("Btn_ClearAll.Image"), System.Drawing.Image)
        Me.Btn_ClearAll.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_ClearAll.Location = New System.Drawing.Point(234, 482)
        Me.Btn_ClearAll.Name = "Btn_ClearAll"
        Me.Btn_ClearAll.Size = New System.Drawing.Size(97, 23)
        Me.Btn_ClearAll.TabIndex = 133
        Me.Btn_ClearAll.Text = "Clear selection"
        Me.Btn_ClearAll.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Btn_ClearAll, "Clear selected Group")
        Me.Btn_ClearAll.UseVisualStyleBackColor = True
        '
        'Btn_EditGroup
        '
        Me.Btn_EditGroup.BackColor = System.Drawing.Color.RoyalBlue
        Me.Btn_EditGroup.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_EditGroup.ForeColor = System.Drawing.Color.White
        Me.Btn_EditGroup.Image = CType(resources.GetObject("Btn_EditGroup.Image"), System.Drawing.Image)
        Me.Btn_EditGroup.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Btn_EditGroup.Location = New System.Drawing.Point(183, 141)
        Me.Btn_EditGroup.Name = "Btn_EditGroup"
        Me.Btn_EditGroup.Size = New System.Drawing.Size(170, 43)
        Me.Btn_EditGroup.TabIndex = 130
        Me.Btn_EditGroup.Text = "Edit the selected Flying Order" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Group with Mixed Categories  "
        Me.Btn_EditGroup.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Btn_EditGroup, "Edit/revise the title or selected sequences" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "in this  Mixed Levels Flying Order Group")
        Me.Btn_EditGroup.UseVisualStyleBackColor = False
        '
        'Lab_NoneEstablished
        '
        Me.Lab_NoneEstablished.AutoSize = True
        Me.Lab_NoneEstablished.BackColor = System.Drawing.Color.Honeydew
        Me.Lab_NoneEstablished.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lab_NoneEstablished.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_NoneEstablished.Location = New System.Drawing.Point(83, 305)
        Me.Lab_NoneEstablished.Margin = New System.Windows.Forms.Padding(0)
        Me.Lab_NoneEstablished.Name = "Lab_NoneEstablished"
        Me.Lab_NoneEstablished.Padding = New System.Windows.Forms.Padding(3)
        Me.Lab_NoneEstablished.Size = New System.Drawing.Size(184, 34)
        Me.Lab_NoneEstablished.TabIndex = 131
        Me.Lab_NoneEstablished.Text = "No mixed Level Flying Order Groups" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "have yet been estab" &
    "lished"
        Me.Lab_NoneEstablished.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.SeaShell
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(95, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(6, 7)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(246, 13)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "● To Make a new Mixed Categories Group"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.SeaShell
        Me.Label8.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label8.Location = New System.Drawing.Point(20, 23)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(303, 13)
        Me.Label8.TabIndex = 5
        Me.Label8.Text = "Click ""Create a new Flying Order Group with Mixed Categories"""
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.SeaShell
        Me.Label9.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label9.Location = New System.Drawing.Point(20, 59)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(304, 13)
        Me.Label9.TabIndex = 5
        Me.Label9.Text = "Select the Group title, then click ""Edit the selected F/O Group"""
        '
        'Pbx_Help
        '
        Me.Pbx_Help.BackgroundImage = CType(resources.GetObject("Pbx_Help.BackgroundImage"), System.Drawing.Image)
        Me.Pbx_Help.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Pbx_Help.Location = New System.Drawing.Point(343, 482)
        Me.Pbx_Help.Name = "Pbx_Help"
        Me.Pbx_Help.Size = New System.Drawing.Size(23, 23)
        Me.Pbx_Help.TabIndex = 579
        Me.Pbx_Help.TabStop = False
        '
        'Btn_CloseForm
        '
        Me.Btn_CloseForm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn_CloseForm.Image = CType(resources.GetObject("Btn_CloseForm.Image"), System.Drawing.Image)
        Me.Btn_CloseForm.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_CloseForm.Location = New System.Drawing.Point(9, 482)
        Me.Btn_CloseForm.Name = "Btn_CloseForm"
        Me.Btn_CloseForm.Size = New System.Drawing.Size(102, 23)
        Me.Btn_CloseForm.TabIndex = 580
        Me.Btn_CloseForm.Text = "Close the Form"
        Me.Btn_CloseForm.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Btn_CloseForm.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.SeaShell
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Label5)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.Label8)
        Me.Panel3.Controls.Add(Me.Label9)
        Me.Panel3.Location = New System.Drawing.Point(9, 12)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(357, 121)
        Me.Panel3.TabIndex = 582
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.SeaShell
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(95, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(6, 79)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(326, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "● To create a Flying Order for a Mixed Categories Group"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.SeaShell
        Me.Label2.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label2.Location = New System.Drawing.Point(20, 95)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(312, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Close this form, open the Flying Orders form and select the Group"
        '
        'Frm_FO_MixedLevListGroups
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(375, 512)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Btn_CloseForm)
        Me.Controls.Add(Me.Pbx_Help)
        Me.Controls.Add(Me.Btn_EditGroup)
        Me.Controls.Add(Me.Btn_ClearAll)
        Me.Controls.Add(Me.Lab_NoneEstablished)
        Me.Controls.Add(Me.Btn_MakeGroup)
        Me.Controls.Add(Me.LstV_FlyOrdGrps)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_FO_MixedLevListGroups"
        Me.Text = "    Mixed Category Flying Order Groups"
        CType(Me.Pbx_Help, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LstV_FlyOrdGrps As ListView
    Friend WithEvents GrpNo As ColumnHeader
    Friend WithEvents GrpTitle As ColumnHeader
    Friend WithEvents Filed As ColumnHeader
    Friend WithEvents Label1 As Label
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents Btn_MakeGroup As Button
    Friend WithEvents Lab_NoneEstablished As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Btn_ClearAll As Button
    Friend WithEvents Label8 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Btn_EditGroup As Button
    Friend WithEvents SeqNo As ColumnHeader
    Friend WithEvents Pbx_Help As PictureBox
    Friend WithEvents Btn_CloseForm As Button
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
End Class
