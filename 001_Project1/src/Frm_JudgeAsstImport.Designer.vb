<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_JudgeAsstImport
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_JudgeAsstImport))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.LstV_AstList = New System.Windows.Forms.ListView()
        Me.AName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ANat = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.AMem = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.AChapt = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LstV_JdgList = New System.Windows.Forms.ListView()
        Me.JName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.JNat = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.JMemNo = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.JChapt = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.HdrStrip_1 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Lab_JdgsSel = New System.Windows.Forms.Label()
        Me.Lab_AstsSel = New System.Windows.Forms.Label()
        Me.Ctx_Timer = New System.Windows.Forms.Timer(Me.components)
        Me.Btn_Import = New System.Windows.Forms.Button()
        Me.Btn_Clear = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.LstV_AstList)
        Me.Panel1.Controls.Add(Me.LstV_JdgList)
        Me.Panel1.Controls.Add(Me.Btn_Clear)
        Me.Panel1.Controls.Add(Me.HdrStrip_1)
        Me.Panel1.Location = New System.Drawing.Point(8, 9)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(707, 486)
        Me.Panel1.TabIndex = 134
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label4.Location = New System.Drawing.Point(17, 34)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(572, 13)
        Me.Label4.TabIndex = 558
        Me.Label4.Text = "Hold down the CTRL key to select multiple names or the SHIFT key to make blocks o" & _
    "f names to Import into your contest"
        '
        'LstV_AstList
        '
        Me.LstV_AstList.BackColor = System.Drawing.Color.Honeydew
        Me.LstV_AstList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.AName, Me.ANat, Me.AMem, Me.AChapt})
        Me.LstV_AstList.ForeColor = System.Drawing.Color.DarkBlue
        Me.LstV_AstList.FullRowSelect = True
        Me.LstV_AstList.GridLines = True
        Me.LstV_AstList.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.LstV_AstList.HideSelection = False
        Me.LstV_AstList.LabelWrap = False
        Me.LstV_AstList.Location = New System.Drawing.Point(356, 55)
        Me.LstV_AstList.Name = "LstV_AstList"
        Me.LstV_AstList.Size = New System.Drawing.Size(337, 418)
        Me.LstV_AstList.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.LstV_AstList.TabIndex = 557
        Me.LstV_AstList.UseCompatibleStateImageBehavior = False
        Me.LstV_AstList.View = System.Windows.Forms.View.Details
        '
        'AName
        '
        Me.AName.Text = "Assistants names"
        Me.AName.Width = 160
        '
        'ANat
        '
        Me.ANat.Text = "Nat"
        Me.ANat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ANat.Width = 44
        '
        'AMem
        '
        Me.AMem.Text = "Mem #"
        Me.AMem.Width = 50
        '
        'AChapt
        '
        Me.AChapt.Text = "Chapter"
        '
        'LstV_JdgList
        '
        Me.LstV_JdgList.BackColor = System.Drawing.Color.LavenderBlush
        Me.LstV_JdgList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.JName, Me.JNat, Me.JMemNo, Me.JChapt})
        Me.LstV_JdgList.FullRowSelect = True
        Me.LstV_JdgList.GridLines = True
        Me.LstV_JdgList.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.LstV_JdgList.HideSelection = False
        Me.LstV_JdgList.LabelWrap = False
        Me.LstV_JdgList.Location = New System.Drawing.Point(13, 55)
        Me.LstV_JdgList.Name = "LstV_JdgList"
        Me.LstV_JdgList.Size = New System.Drawing.Size(337, 418)
        Me.LstV_JdgList.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.LstV_JdgList.TabIndex = 556
        Me.LstV_JdgList.UseCompatibleStateImageBehavior = False
        Me.LstV_JdgList.View = System.Windows.Forms.View.Details
        '
        'JName
        '
        Me.JName.Text = "Judges names"
        Me.JName.Width = 160
        '
        'JNat
        '
        Me.JNat.Text = "Nat"
        Me.JNat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.JNat.Width = 44
        '
        'JMemNo
        '
        Me.JMemNo.Text = "Mem #"
        Me.JMemNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.JMemNo.Width = 50
        '
        'JChapt
        '
        Me.JChapt.Text = "Chapter"
        '
        'HdrStrip_1
        '
        Me.HdrStrip_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HdrStrip_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HdrStrip_1.ForeColor = System.Drawing.Color.White
        Me.HdrStrip_1.Location = New System.Drawing.Point(0, 0)
        Me.HdrStrip_1.Name = "HdrStrip_1"
        Me.HdrStrip_1.Size = New System.Drawing.Size(706, 23)
        Me.HdrStrip_1.TabIndex = 553
        Me.HdrStrip_1.Text = "  Judges and Assistants in:"
        Me.HdrStrip_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lab_JdgsSel
        '
        Me.Lab_JdgsSel.AutoSize = True
        Me.Lab_JdgsSel.Location = New System.Drawing.Point(26, 507)
        Me.Lab_JdgsSel.Name = "Lab_JdgsSel"
        Me.Lab_JdgsSel.Size = New System.Drawing.Size(73, 13)
        Me.Lab_JdgsSel.TabIndex = 138
        Me.Lab_JdgsSel.Text = "Selected = 99"
        '
        'Lab_AstsSel
        '
        Me.Lab_AstsSel.AutoSize = True
        Me.Lab_AstsSel.Location = New System.Drawing.Point(370, 507)
        Me.Lab_AstsSel.Name = "Lab_AstsSel"
        Me.Lab_AstsSel.Size = New System.Drawing.Size(73, 13)
        Me.Lab_AstsSel.TabIndex = 138
        Me.Lab_AstsSel.Text = "Selected = 99"
        '
        'Btn_Import
        '
        Me.Btn_Import.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_Import.Image = CType(resources.GetObject("Btn_Import.Image"), System.Drawing.Image)
        Me.Btn_Import.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_Import.Location = New System.Drawing.Point(502, 501)
        Me.Btn_Import.Name = "Btn_Import"
        Me.Btn_Import.Size = New System.Drawing.Size(213, 25)
        Me.Btn_Import.TabIndex = 135
        Me.Btn_Import.Text = "Import selected Judges and Assistants"
        Me.Btn_Import.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Btn_Import, "Import the selected Judges and" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Assistants into your open contest file")
        Me.Btn_Import.UseVisualStyleBackColor = True
        '
        'Btn_Clear
        '
        Me.Btn_Clear.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_Clear.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Clear.ForeColor = System.Drawing.Color.DarkRed
        Me.Btn_Clear.Image = CType(resources.GetObject("Btn_Clear.Image"), System.Drawing.Image)
        Me.Btn_Clear.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_Clear.Location = New System.Drawing.Point(628, 29)
        Me.Btn_Clear.Name = "Btn_Clear"
        Me.Btn_Clear.Size = New System.Drawing.Size(65, 22)
        Me.Btn_Clear.TabIndex = 137
        Me.Btn_Clear.Text = "Clear all"
        Me.Btn_Clear.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Btn_Clear, "Clear all the selections from both lists")
        Me.Btn_Clear.UseVisualStyleBackColor = True
        '
        'Frm_JudgeAsstImport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(723, 533)
        Me.Controls.Add(Me.Lab_AstsSel)
        Me.Controls.Add(Me.Lab_JdgsSel)
        Me.Controls.Add(Me.Btn_Import)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_JudgeAsstImport"
        Me.Text = "   Find and Import Judges and Assistants for Registration in [your contest]"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As Panel
    Friend WithEvents HdrStrip_1 As Label
    Friend WithEvents Btn_Clear As Button
    Friend WithEvents Btn_Import As Button
    Friend WithEvents LstV_JdgList As ListView
    Friend WithEvents JName As ColumnHeader
    Friend WithEvents JNat As ColumnHeader
    Friend WithEvents JMemNo As ColumnHeader
    Friend WithEvents JChapt As ColumnHeader
    Friend WithEvents LstV_AstList As ListView
    Friend WithEvents AName As ColumnHeader
    Friend WithEvents ANat As ColumnHeader
    Friend WithEvents AMem As ColumnHeader
    Friend WithEvents AChapt As ColumnHeader
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents Lab_JdgsSel As Label
    Friend WithEvents Lab_AstsSel As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Ctx_Timer As Timer
End Class
