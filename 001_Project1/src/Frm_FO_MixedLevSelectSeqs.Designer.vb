<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_FO_MixedLevSelectSeqs
	Inherits System.Windows.Forms.Form

	'Form reemplaza a Dispose para limpiar la lista de componentes.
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

	'Requerido por el Diseñador de Windows Forms
	Private components As System.ComponentModel.IContainer

	'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
	'Se puede modificar usando el Diseñador de Windows Forms.  
	'No lo modifique con el editor de código.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_FO_MixedLevSelectSeqs))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.Pbx_Help = New System.Windows.Forms.PictureBox()
		Me.Btn_SaveClose = New System.Windows.Forms.Button()
		Me.Level = New System.Windows.Forms.ColumnHeader()
		Me.Lstv_Sequences = New System.Windows.Forms.ListView()
		Me.SeqNo = New System.Windows.Forms.ColumnHeader()
		Me.Sequences = New System.Windows.Forms.ColumnHeader()
		Me.Label1 = New System.Windows.Forms.Label()
		Me.Label2 = New System.Windows.Forms.Label()
		Me.Txt_Title = New System.Windows.Forms.TextBox()
		Me.Label6 = New System.Windows.Forms.Label()
		Me.Lab_NoneEstablished = New System.Windows.Forms.Label()
		Me.Lab_GroupNo = New System.Windows.Forms.Label()
		Me.Panel3 = New System.Windows.Forms.Panel()
		CType(Me.Pbx_Help, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Panel3.SuspendLayout()
		Me.SuspendLayout()
		'
		'Pbx_Help
		'
		Me.Pbx_Help.BackgroundImage = CType(resources.GetObject("Pbx_Help.BackgroundImage"), System.Drawing.Image)
		Me.Pbx_Help.Cursor = System.Windows.Forms.Cursors.Hand
		Me.Pbx_Help.Location = New System.Drawing.Point(314, 434)
		Me.Pbx_Help.Name = "Pbx_Help"
		Me.Pbx_Help.Size = New System.Drawing.Size(23, 23)
		Me.Pbx_Help.TabIndex = 587
		Me.Pbx_Help.TabStop = False
		Me.ToolTip1.SetToolTip(Me.Pbx_Help, "Get some Help for this form")
		'
		'Btn_SaveClose
		'
		Me.Btn_SaveClose.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Btn_SaveClose.Image = CType(resources.GetObject("Btn_SaveClose.Image"), System.Drawing.Image)
		Me.Btn_SaveClose.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.Btn_SaveClose.Location = New System.Drawing.Point(10, 434)
		Me.Btn_SaveClose.Name = "Btn_SaveClose"
		Me.Btn_SaveClose.Size = New System.Drawing.Size(103, 23)
		Me.Btn_SaveClose.TabIndex = 588
		Me.Btn_SaveClose.Text = "Close the Form"
		Me.Btn_SaveClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.ToolTip1.SetToolTip(Me.Btn_SaveClose, "Save all changes" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "and Close the form")
		Me.Btn_SaveClose.UseVisualStyleBackColor = True
		'
		'Level
		'
		Me.Level.Text = "  Level"
		Me.Level.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.Level.Width = 45
		'
		'Lstv_Sequences
		'
		Me.Lstv_Sequences.Activation = System.Windows.Forms.ItemActivation.OneClick
		Me.Lstv_Sequences.BackColor = System.Drawing.Color.Ivory
		Me.Lstv_Sequences.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.SeqNo, Me.Level, Me.Sequences})
		Me.Lstv_Sequences.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Lstv_Sequences.FullRowSelect = True
		Me.Lstv_Sequences.GridLines = True
		Me.Lstv_Sequences.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
		Me.Lstv_Sequences.HideSelection = False
		Me.Lstv_Sequences.LabelWrap = False
		Me.Lstv_Sequences.Location = New System.Drawing.Point(10, 95)
		Me.Lstv_Sequences.Name = "Lstv_Sequences"
		Me.Lstv_Sequences.Size = New System.Drawing.Size(344, 282)
		Me.Lstv_Sequences.TabIndex = 116
		Me.Lstv_Sequences.UseCompatibleStateImageBehavior = False
		Me.Lstv_Sequences.View = System.Windows.Forms.View.Details
		'
		'SeqNo
		'
		Me.SeqNo.Text = "Seq"
		Me.SeqNo.Width = 32
		'
		'Sequences
		'
		Me.Sequences.Text = "Titles of sequences available"
		Me.Sequences.Width = 245
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.Color.SeaShell
		Me.Label1.ForeColor = System.Drawing.Color.DarkBlue
		Me.Label1.Location = New System.Drawing.Point(9, 25)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(320, 28)
		Me.Label1.TabIndex = 121
		Me.Label1.Text = "Click two or more Sequence titles from different categories for the Group. Give t" & _
		"he Group a title that everyone will recognise."
		'
		'Label2
		'
		Me.Label2.AutoSize = True
		Me.Label2.Location = New System.Drawing.Point(10, 387)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(163, 13)
		Me.Label2.TabIndex = 123
		Me.Label2.Text = "Title for this Group of sequences:"
		'
		'Txt_Title
		'
		Me.Txt_Title.BackColor = System.Drawing.Color.Ivory
		Me.Txt_Title.ForeColor = System.Drawing.Color.DarkBlue
		Me.Txt_Title.Location = New System.Drawing.Point(10, 404)
		Me.Txt_Title.MaxLength = 50
		Me.Txt_Title.Name = "Txt_Title"
		Me.Txt_Title.Size = New System.Drawing.Size(279, 20)
		Me.Txt_Title.TabIndex = 124
		Me.Txt_Title.Text = "Xxxxxx Xxxxxx Xxxxxxxxx Xxxxxxxxxxx Xxxxxxxxxxxxx"
		'
		'Label6
		'
		Me.Label6.AutoSize = True
		Me.Label6.BackColor = System.Drawing.Color.SeaShell
		Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label6.ForeColor = System.Drawing.Color.DarkBlue
		Me.Label6.Location = New System.Drawing.Point(6, 7)
		Me.Label6.Name = "Label6"
		Me.Label6.Size = New System.Drawing.Size(261, 13)
		Me.Label6.TabIndex = 123
		Me.Label6.Text = "To create or change a mixed category Group"
		'
		'Lab_NoneEstablished
		'
		Me.Lab_NoneEstablished.BackColor = System.Drawing.Color.Honeydew
		Me.Lab_NoneEstablished.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Lab_NoneEstablished.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Lab_NoneEstablished.Location = New System.Drawing.Point(106, 162)
		Me.Lab_NoneEstablished.Name = "Lab_NoneEstablished"
		Me.Lab_NoneEstablished.Size = New System.Drawing.Size(119, 32)
		Me.Lab_NoneEstablished.TabIndex = 134
		Me.Lab_NoneEstablished.Text = "No Sequences have" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "been established yet"
		Me.Lab_NoneEstablished.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Lab_GroupNo
		'
		Me.Lab_GroupNo.AutoSize = True
		Me.Lab_GroupNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Lab_GroupNo.ForeColor = System.Drawing.Color.DarkBlue
		Me.Lab_GroupNo.Location = New System.Drawing.Point(14, 77)
		Me.Lab_GroupNo.Name = "Lab_GroupNo"
		Me.Lab_GroupNo.Size = New System.Drawing.Size(171, 13)
		Me.Lab_GroupNo.TabIndex = 123
		Me.Lab_GroupNo.Text = "Sequences available for the Group"
		'
		'Panel3
		'
		Me.Panel3.BackColor = System.Drawing.Color.SeaShell
		Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Panel3.Controls.Add(Me.Label6)
		Me.Panel3.Controls.Add(Me.Label1)
		Me.Panel3.Location = New System.Drawing.Point(10, 9)
		Me.Panel3.Name = "Panel3"
		Me.Panel3.Size = New System.Drawing.Size(344, 63)
		Me.Panel3.TabIndex = 589
		'
		'Frm_FO_MixedLevSelectSeqs
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.ClientSize = New System.Drawing.Size(364, 466)
		Me.Controls.Add(Me.Panel3)
		Me.Controls.Add(Me.Btn_SaveClose)
		Me.Controls.Add(Me.Pbx_Help)
		Me.Controls.Add(Me.Lab_GroupNo)
		Me.Controls.Add(Me.Lab_NoneEstablished)
		Me.Controls.Add(Me.Txt_Title)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.Lstv_Sequences)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "Frm_FO_MixedLevSelectSeqs"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "      Select sequences for Mixed Category Flying Orders"
		CType(Me.Pbx_Help, System.ComponentModel.ISupportInitialize).EndInit()
		Me.Panel3.ResumeLayout(False)
		Me.Panel3.PerformLayout()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
	Friend WithEvents Level As System.Windows.Forms.ColumnHeader
	Friend WithEvents Lstv_Sequences As System.Windows.Forms.ListView
	Friend WithEvents Sequences As System.Windows.Forms.ColumnHeader
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents Txt_Title As System.Windows.Forms.TextBox
	Friend WithEvents SeqNo As System.Windows.Forms.ColumnHeader
	Friend WithEvents Lab_NoneEstablished As System.Windows.Forms.Label
	Friend WithEvents Label6 As System.Windows.Forms.Label
	Friend WithEvents Lab_GroupNo As System.Windows.Forms.Label
	Friend WithEvents Pbx_Help As System.Windows.Forms.PictureBox
	Friend WithEvents Btn_SaveClose As System.Windows.Forms.Button
	Friend WithEvents Panel3 As System.Windows.Forms.Panel

End Class
