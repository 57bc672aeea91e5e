<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_ScoreAdjustment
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

	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_ScoreAdjustment))
		Me.Lab_Explanation = New System.Windows.Forms.Label()
		Me.Label4 = New System.Windows.Forms.Label()
		Me.LstV_PilotFactors = New System.Windows.Forms.ListView()
		Me.PilotNum = New System.Windows.Forms.ColumnHeader()
		Me.PilotLevel = New System.Windows.Forms.ColumnHeader()
		Me.PilotName = New System.Windows.Forms.ColumnHeader()
		Me.Team = New System.Windows.Forms.ColumnHeader()
		Me.PilotFactor = New System.Windows.Forms.ColumnHeader()
		Me.FactorInfo = New System.Windows.Forms.ColumnHeader()
		Me.Btn_EditFactor = New System.Windows.Forms.Button()
		Me.Txt_Factor = New System.Windows.Forms.TextBox()
		Me.Btn_ConfirmChange = New System.Windows.Forms.Button()
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.Btn_Clear = New System.Windows.Forms.Button()
		Me.LstV_Sequences = New System.Windows.Forms.ListView()
		Me.SeqNumber = New System.Windows.Forms.ColumnHeader()
		Me.SeqClass = New System.Windows.Forms.ColumnHeader()
		Me.SeqTitle = New System.Windows.Forms.ColumnHeader()
		Me.Btn_Output = New System.Windows.Forms.Button()
		Me.OutputMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
		Me.Output_Preview = New System.Windows.Forms.ToolStripMenuItem()
		Me.Output_Print = New System.Windows.Forms.ToolStripMenuItem()
		Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
		Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
		Me.Label5 = New System.Windows.Forms.Label()
		Me.Pan_Main = New System.Windows.Forms.Panel()
		Me.Panel1 = New System.Windows.Forms.Panel()
		Me.Panel4 = New System.Windows.Forms.Panel()
		Me.Label3 = New System.Windows.Forms.Label()
		Me.Label2 = New System.Windows.Forms.Label()
		Me.Label1 = New System.Windows.Forms.Label()
		Me.Pbx_Help = New System.Windows.Forms.PictureBox()
		Me.Timer_CheckedChange = New System.Windows.Forms.Timer(Me.components)
		Me.Timer_NotNowChange = New System.Windows.Forms.Timer(Me.components)
		Me.Pan_Footer = New System.Windows.Forms.Panel()
		Me.Btn_CloseForm = New System.Windows.Forms.Button()
		Me.Pan_EdgeDown = New System.Windows.Forms.Panel()
		Me.PictureBox1 = New System.Windows.Forms.PictureBox()
		Me.Label11 = New System.Windows.Forms.Label()
		Me.Lab_HeightExt = New System.Windows.Forms.Label()
		Me.SaveList = New System.Windows.Forms.ContextMenuStrip(Me.components)
		Me.Menu_SaveStay = New System.Windows.Forms.ToolStripMenuItem()
		Me.Menu_SaveExit = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
		Me.Menu_DiscardExit = New System.Windows.Forms.ToolStripMenuItem()
		Me.Timer_DropList = New System.Windows.Forms.Timer(Me.components)
		Me.OutputMenu.SuspendLayout()
		Me.Pan_Main.SuspendLayout()
		Me.Panel1.SuspendLayout()
		Me.Panel4.SuspendLayout()
		CType(Me.Pbx_Help, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Pan_Footer.SuspendLayout()
		Me.Pan_EdgeDown.SuspendLayout()
		CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SaveList.SuspendLayout()
		Me.SuspendLayout()
		'
		'Lab_Explanation
		'
		Me.Lab_Explanation.BackColor = System.Drawing.Color.SeaShell
		Me.Lab_Explanation.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Lab_Explanation.ForeColor = System.Drawing.Color.DarkBlue
		Me.Lab_Explanation.Location = New System.Drawing.Point(10, 29)
		Me.Lab_Explanation.Name = "Lab_Explanation"
		Me.Lab_Explanation.Size = New System.Drawing.Size(714, 49)
		Me.Lab_Explanation.TabIndex = 0
		Me.Lab_Explanation.Text = resources.GetString("Lab_Explanation.Text")
		'
		'Label4
		'
		Me.Label4.AutoSize = True
		Me.Label4.BackColor = System.Drawing.Color.Transparent
		Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label4.ForeColor = System.Drawing.Color.White
		Me.Label4.Location = New System.Drawing.Point(3, 2)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(519, 16)
		Me.Label4.TabIndex = 0
		Me.Label4.Text = "This ""Score Adjustment System"" is NOT for use in CIVA solo programmes !"
		'
		'LstV_PilotFactors
		'
		Me.LstV_PilotFactors.BackColor = System.Drawing.Color.Ivory
		Me.LstV_PilotFactors.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.PilotNum, Me.PilotLevel, Me.PilotName, Me.Team, Me.PilotFactor, Me.FactorInfo})
		Me.LstV_PilotFactors.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LstV_PilotFactors.ForeColor = System.Drawing.Color.DarkBlue
		Me.LstV_PilotFactors.FullRowSelect = True
		Me.LstV_PilotFactors.GridLines = True
		Me.LstV_PilotFactors.HideSelection = False
		Me.LstV_PilotFactors.LabelWrap = False
		Me.LstV_PilotFactors.Location = New System.Drawing.Point(9, 170)
		Me.LstV_PilotFactors.Name = "LstV_PilotFactors"
		Me.LstV_PilotFactors.Size = New System.Drawing.Size(402, 250)
		Me.LstV_PilotFactors.TabIndex = 3
		Me.ToolTip1.SetToolTip(Me.LstV_PilotFactors, "Select one or moe Pilots and click Edit to set" & vbCrLf & "their factor, then click to Confirm the change.")
		Me.LstV_PilotFactors.UseCompatibleStateImageBehavior = False
		Me.LstV_PilotFactors.View = System.Windows.Forms.View.Details
		'
		'PilotNum
		'
		Me.PilotNum.Text = "Pilot"
		Me.PilotNum.Width = 32
		'
		'PilotLevel
		'
		Me.PilotLevel.Text = "Level"
		Me.PilotLevel.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.PilotLevel.Width = 38
		'
		'PilotName
		'
		Me.PilotName.Text = "Pilots name"
		Me.PilotName.Width = 150
		'
		'Team
		'
		Me.Team.Text = "Team"
		Me.Team.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.Team.Width = 40
		'
		'PilotFactor
		'
		Me.PilotFactor.Text = "Factor"
		Me.PilotFactor.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.PilotFactor.Width = 45
		'
		'FactorInfo
		'
		Me.FactorInfo.Text = "Result"
		Me.FactorInfo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.FactorInfo.Width = 75
		'
		'Btn_EditFactor
		'
		Me.Btn_EditFactor.Cursor = System.Windows.Forms.Cursors.Hand
		Me.Btn_EditFactor.ForeColor = System.Drawing.Color.DarkBlue
		Me.Btn_EditFactor.Image = CType(resources.GetObject("Btn_EditFactor.Image"), System.Drawing.Image)
		Me.Btn_EditFactor.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.Btn_EditFactor.Location = New System.Drawing.Point(190, 3)
		Me.Btn_EditFactor.Name = "Btn_EditFactor"
		Me.Btn_EditFactor.Size = New System.Drawing.Size(90, 23)
		Me.Btn_EditFactor.TabIndex = 5
		Me.Btn_EditFactor.Text = "Edit a factor"
		Me.Btn_EditFactor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.ToolTip1.SetToolTip(Me.Btn_EditFactor, "Edit the selected Class/Level or Pilot factor")
		Me.Btn_EditFactor.UseVisualStyleBackColor = True
		'
		'Txt_Factor
		'
		Me.Txt_Factor.AcceptsReturn = True
		Me.Txt_Factor.BackColor = System.Drawing.Color.Honeydew
		Me.Txt_Factor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Txt_Factor.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Txt_Factor.Location = New System.Drawing.Point(286, 3)
		Me.Txt_Factor.MaxLength = 5
		Me.Txt_Factor.Name = "Txt_Factor"
		Me.Txt_Factor.Size = New System.Drawing.Size(50, 22)
		Me.Txt_Factor.TabIndex = 6
		Me.Txt_Factor.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.Txt_Factor.WordWrap = False
		'
		'Btn_ConfirmChange
		'
		Me.Btn_ConfirmChange.ForeColor = System.Drawing.Color.FromArgb(0, 64, 0)
		Me.Btn_ConfirmChange.Image = CType(resources.GetObject("Btn_ConfirmChange.Image"), System.Drawing.Image)
		Me.Btn_ConfirmChange.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.Btn_ConfirmChange.Location = New System.Drawing.Point(341, 3)
		Me.Btn_ConfirmChange.Name = "Btn_ConfirmChange"
		Me.Btn_ConfirmChange.Size = New System.Drawing.Size(124, 23)
		Me.Btn_ConfirmChange.TabIndex = 7
		Me.Btn_ConfirmChange.Text = "Confirm the change"
		Me.Btn_ConfirmChange.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.ToolTip1.SetToolTip(Me.Btn_ConfirmChange, "The listed Pilots factor fill be updated to the new value")
		Me.Btn_ConfirmChange.UseVisualStyleBackColor = True
		'
		'Btn_Clear
		'
		Me.Btn_Clear.Cursor = System.Windows.Forms.Cursors.Hand
		Me.Btn_Clear.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Btn_Clear.ForeColor = System.Drawing.Color.DarkRed
		Me.Btn_Clear.Location = New System.Drawing.Point(469, 3)
		Me.Btn_Clear.Name = "Btn_Clear"
		Me.Btn_Clear.Size = New System.Drawing.Size(93, 23)
		Me.Btn_Clear.TabIndex = 208
		Me.Btn_Clear.Text = "Clear selections"
		Me.ToolTip1.SetToolTip(Me.Btn_Clear, "Clear the Edit box and highlights")
		Me.Btn_Clear.UseVisualStyleBackColor = True
		'
		'LstV_Sequences
		'
		Me.LstV_Sequences.BackColor = System.Drawing.Color.Ivory
		Me.LstV_Sequences.CheckBoxes = True
		Me.LstV_Sequences.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.SeqNumber, Me.SeqClass, Me.SeqTitle})
		Me.LstV_Sequences.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LstV_Sequences.ForeColor = System.Drawing.Color.DarkBlue
		Me.LstV_Sequences.FullRowSelect = True
		Me.LstV_Sequences.GridLines = True
		Me.LstV_Sequences.HideSelection = False
		Me.LstV_Sequences.LabelWrap = False
		Me.LstV_Sequences.Location = New System.Drawing.Point(418, 170)
		Me.LstV_Sequences.Name = "LstV_Sequences"
		Me.LstV_Sequences.Size = New System.Drawing.Size(321, 250)
		Me.LstV_Sequences.Sorting = System.Windows.Forms.SortOrder.Ascending
		Me.LstV_Sequences.TabIndex = 212
		Me.ToolTip1.SetToolTip(Me.LstV_Sequences, "Set the Check-Boxes to enable Pilot" & vbCrLf & "score adjustments within each level.")
		Me.LstV_Sequences.UseCompatibleStateImageBehavior = False
		Me.LstV_Sequences.View = System.Windows.Forms.View.Details
		'
		'SeqNumber
		'
		Me.SeqNumber.Text = "Seq №"
		Me.SeqNumber.Width = 46
		'
		'SeqClass
		'
		Me.SeqClass.Text = "Level"
		Me.SeqClass.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.SeqClass.Width = 45
		'
		'SeqTitle
		'
		Me.SeqTitle.Text = "Sequence title"
		Me.SeqTitle.Width = 208
		'
		'Btn_Output
		'
		Me.Btn_Output.Image = CType(resources.GetObject("Btn_Output.Image"), System.Drawing.Image)
		Me.Btn_Output.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.Btn_Output.Location = New System.Drawing.Point(126, 3)
		Me.Btn_Output.Name = "Btn_Output"
		Me.Btn_Output.Size = New System.Drawing.Size(60, 23)
		Me.Btn_Output.TabIndex = 106
		Me.Btn_Output.Text = "Output"
		Me.Btn_Output.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.Btn_Output.UseVisualStyleBackColor = True
		'
		'OutputMenu
		'
		Me.OutputMenu.AutoSize = False
		Me.OutputMenu.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.OutputMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Output_Preview, Me.Output_Print})
		Me.OutputMenu.Name = "CtxMenuOutput"
		Me.OutputMenu.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
		Me.OutputMenu.ShowImageMargin = False
		Me.OutputMenu.Size = New System.Drawing.Size(92, 48)
		'
		'Output_Preview
		'
		Me.Output_Preview.Name = "Output_Preview"
		Me.Output_Preview.Size = New System.Drawing.Size(87, 22)
		Me.Output_Preview.Text = "Preview"
		'
		'Output_Print
		'
		Me.Output_Print.Name = "Output_Print"
		Me.Output_Print.Size = New System.Drawing.Size(87, 22)
		Me.Output_Print.Text = "Print"
		'
		'PrintDialog1
		'
		Me.PrintDialog1.UseEXDialog = True
		'
		'Label5
		'
		Me.Label5.AutoSize = True
		Me.Label5.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
		Me.Label5.Location = New System.Drawing.Point(13, 152)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(302, 13)
		Me.Label5.TabIndex = 210
		Me.Label5.Text = "Click any column header to re-sort the table by that data A -> Z"
		'
		'Pan_Main
		'
		Me.Pan_Main.BackColor = System.Drawing.Color.FromArgb(192, 255, 255)
		Me.Pan_Main.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Pan_Main.Controls.Add(Me.Panel1)
		Me.Pan_Main.Controls.Add(Me.Label1)
		Me.Pan_Main.Controls.Add(Me.LstV_Sequences)
		Me.Pan_Main.Controls.Add(Me.Label5)
		Me.Pan_Main.Controls.Add(Me.LstV_PilotFactors)
		Me.Pan_Main.Location = New System.Drawing.Point(9, 8)
		Me.Pan_Main.Name = "Pan_Main"
		Me.Pan_Main.Size = New System.Drawing.Size(750, 431)
		Me.Pan_Main.TabIndex = 215
		'
		'Panel1
		'
		Me.Panel1.BackColor = System.Drawing.Color.SeaShell
		Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Panel1.Controls.Add(Me.Panel4)
		Me.Panel1.Controls.Add(Me.Label3)
		Me.Panel1.Controls.Add(Me.Label2)
		Me.Panel1.Controls.Add(Me.Lab_Explanation)
		Me.Panel1.Location = New System.Drawing.Point(9, 11)
		Me.Panel1.Name = "Panel1"
		Me.Panel1.Size = New System.Drawing.Size(733, 134)
		Me.Panel1.TabIndex = 578
		'
		'Panel4
		'
		Me.Panel4.BackColor = System.Drawing.Color.FromArgb(192, 0, 0)
		Me.Panel4.Controls.Add(Me.Label4)
		Me.Panel4.Location = New System.Drawing.Point(6, 5)
		Me.Panel4.Name = "Panel4"
		Me.Panel4.Size = New System.Drawing.Size(718, 21)
		Me.Panel4.TabIndex = 2
		'
		'Label3
		'
		Me.Label3.AutoSize = True
		Me.Label3.BackColor = System.Drawing.Color.SeaShell
		Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.ForeColor = System.Drawing.Color.DarkBlue
		Me.Label3.Location = New System.Drawing.Point(8, 79)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(77, 15)
		Me.Label3.TabIndex = 0
		Me.Label3.Text = "Procedure:"
		'
		'Label2
		'
		Me.Label2.AutoSize = True
		Me.Label2.BackColor = System.Drawing.Color.SeaShell
		Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.ForeColor = System.Drawing.Color.DarkBlue
		Me.Label2.Location = New System.Drawing.Point(10, 79)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(714, 45)
		Me.Label2.TabIndex = 0
		Me.Label2.Text = resources.GetString("Label2.Text")
		'
		'Label1
		'
		Me.Label1.AutoSize = True
		Me.Label1.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
		Me.Label1.Location = New System.Drawing.Point(423, 152)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(311, 13)
		Me.Label1.TabIndex = 210
		Me.Label1.Text = "Check sequences that the Pilot score factors must be applied to."
		'
		'Pbx_Help
		'
		Me.Pbx_Help.BackgroundImage = CType(resources.GetObject("Pbx_Help.BackgroundImage"), System.Drawing.Image)
		Me.Pbx_Help.Cursor = System.Windows.Forms.Cursors.Hand
		Me.Pbx_Help.Location = New System.Drawing.Point(732, 3)
		Me.Pbx_Help.Name = "Pbx_Help"
		Me.Pbx_Help.Size = New System.Drawing.Size(23, 23)
		Me.Pbx_Help.TabIndex = 577
		Me.Pbx_Help.TabStop = False
		'
		'Pan_Footer
		'
		Me.Pan_Footer.Controls.Add(Me.Btn_CloseForm)
		Me.Pan_Footer.Controls.Add(Me.Pan_EdgeDown)
		Me.Pan_Footer.Controls.Add(Me.Pbx_Help)
		Me.Pan_Footer.Controls.Add(Me.Btn_EditFactor)
		Me.Pan_Footer.Controls.Add(Me.Txt_Factor)
		Me.Pan_Footer.Controls.Add(Me.Btn_ConfirmChange)
		Me.Pan_Footer.Controls.Add(Me.Btn_Clear)
		Me.Pan_Footer.Controls.Add(Me.Btn_Output)
		Me.Pan_Footer.Location = New System.Drawing.Point(5, 444)
		Me.Pan_Footer.Name = "Pan_Footer"
		Me.Pan_Footer.Size = New System.Drawing.Size(758, 36)
		Me.Pan_Footer.TabIndex = 578
		'
		'Btn_CloseForm
		'
		Me.Btn_CloseForm.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Btn_CloseForm.Image = CType(resources.GetObject("Btn_CloseForm.Image"), System.Drawing.Image)
		Me.Btn_CloseForm.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.Btn_CloseForm.Location = New System.Drawing.Point(4, 3)
		Me.Btn_CloseForm.Name = "Btn_CloseForm"
		Me.Btn_CloseForm.Size = New System.Drawing.Size(118, 23)
		Me.Btn_CloseForm.TabIndex = 578
		Me.Btn_CloseForm.Text = "Save • Stay / Exit"
		Me.Btn_CloseForm.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.Btn_CloseForm.UseVisualStyleBackColor = True
		'
		'Pan_EdgeDown
		'
		Me.Pan_EdgeDown.Controls.Add(Me.PictureBox1)
		Me.Pan_EdgeDown.Controls.Add(Me.Label11)
		Me.Pan_EdgeDown.Controls.Add(Me.Lab_HeightExt)
		Me.Pan_EdgeDown.Location = New System.Drawing.Point(568, 13)
		Me.Pan_EdgeDown.Name = "Pan_EdgeDown"
		Me.Pan_EdgeDown.Size = New System.Drawing.Size(160, 20)
		Me.Pan_EdgeDown.TabIndex = 577
		'
		'PictureBox1
		'
		Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
		Me.PictureBox1.InitialImage = Nothing
		Me.PictureBox1.Location = New System.Drawing.Point(50, 5)
		Me.PictureBox1.Name = "PictureBox1"
		Me.PictureBox1.Size = New System.Drawing.Size(11, 13)
		Me.PictureBox1.TabIndex = 577
		Me.PictureBox1.TabStop = False
		'
		'Label11
		'
		Me.Label11.AutoSize = True
		Me.Label11.BackColor = System.Drawing.Color.Transparent
		Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label11.ForeColor = System.Drawing.Color.FromArgb(176, 0, 0)
		Me.Label11.Location = New System.Drawing.Point(3, 4)
		Me.Label11.Name = "Label11"
		Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label11.Size = New System.Drawing.Size(47, 12)
		Me.Label11.TabIndex = 575
		Me.Label11.Text = "Grab edge"
		'
		'Lab_HeightExt
		'
		Me.Lab_HeightExt.AutoSize = True
		Me.Lab_HeightExt.BackColor = System.Drawing.Color.Transparent
		Me.Lab_HeightExt.Cursor = System.Windows.Forms.Cursors.Default
		Me.Lab_HeightExt.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Lab_HeightExt.ForeColor = System.Drawing.Color.FromArgb(176, 0, 0)
		Me.Lab_HeightExt.Location = New System.Drawing.Point(62, 4)
		Me.Lab_HeightExt.Name = "Lab_HeightExt"
		Me.Lab_HeightExt.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Lab_HeightExt.Size = New System.Drawing.Size(96, 12)
		Me.Lab_HeightExt.TabIndex = 575
		Me.Lab_HeightExt.Text = "to change Form height"
		'
		'SaveList
		'
		Me.SaveList.AutoSize = False
		Me.SaveList.BackColor = System.Drawing.Color.Honeydew
		Me.SaveList.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_SaveStay, Me.Menu_SaveExit, Me.ToolStripSeparator5, Me.Menu_DiscardExit})
		Me.SaveList.Name = "SaveList2"
		Me.SaveList.Size = New System.Drawing.Size(167, 75)
		'
		'Menu_SaveStay
		'
		Me.Menu_SaveStay.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Menu_SaveStay.Image = CType(resources.GetObject("Menu_SaveStay.Image"), System.Drawing.Image)
		Me.Menu_SaveStay.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me.Menu_SaveStay.Name = "Menu_SaveStay"
		Me.Menu_SaveStay.Size = New System.Drawing.Size(195, 22)
		Me.Menu_SaveStay.Text = "Save changes and Stay"
		'
		'Menu_SaveExit
		'
		Me.Menu_SaveExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
		Me.Menu_SaveExit.Image = CType(resources.GetObject("Menu_SaveExit.Image"), System.Drawing.Image)
		Me.Menu_SaveExit.Name = "Menu_SaveExit"
		Me.Menu_SaveExit.Size = New System.Drawing.Size(195, 22)
		Me.Menu_SaveExit.Text = "Save changes and Exit"
		'
		'ToolStripSeparator5
		'
		Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
		Me.ToolStripSeparator5.Size = New System.Drawing.Size(163, 6)
		'
		'Menu_DiscardExit
		'
		Me.Menu_DiscardExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
		Me.Menu_DiscardExit.Image = CType(resources.GetObject("Menu_DiscardExit.Image"), System.Drawing.Image)
		Me.Menu_DiscardExit.Name = "Menu_DiscardExit"
		Me.Menu_DiscardExit.Size = New System.Drawing.Size(195, 22)
		Me.Menu_DiscardExit.Text = "Discard changes and Exit"
		'
		'Frm_ScoreAdjustment
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.FromArgb(240, 240, 255)
		Me.ClientSize = New System.Drawing.Size(766, 475)
		Me.Controls.Add(Me.Pan_Footer)
		Me.Controls.Add(Me.Pan_Main)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.KeyPreview = True
		Me.MaximizeBox = False
		Me.MaximumSize = New System.Drawing.Size(782, 1200)
		Me.MinimizeBox = False
		Me.MinimumSize = New System.Drawing.Size(782, 498)
		Me.Name = "Frm_ScoreAdjustment"
		Me.Text = "      Pilot Score Adjustment Factors"
		Me.OutputMenu.ResumeLayout(False)
		Me.Pan_Main.ResumeLayout(False)
		Me.Pan_Main.PerformLayout()
		Me.Panel1.ResumeLayout(False)
		Me.Panel1.PerformLayout()
		Me.Panel4.ResumeLayout(False)
		Me.Panel4.PerformLayout()
		CType(Me.Pbx_Help, System.ComponentModel.ISupportInitialize).EndInit()
		Me.Pan_Footer.ResumeLayout(False)
		Me.Pan_Footer.PerformLayout()
		Me.Pan_EdgeDown.ResumeLayout(False)
		Me.Pan_EdgeDown.PerformLayout()
		CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.SaveList.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub

	Friend WithEvents Lab_Explanation As System.Windows.Forms.Label
    Friend WithEvents LstV_PilotFactors As System.Windows.Forms.ListView
    Friend WithEvents PilotNum As System.Windows.Forms.ColumnHeader
    Friend WithEvents PilotName As System.Windows.Forms.ColumnHeader
    Friend WithEvents PilotFactor As System.Windows.Forms.ColumnHeader
	Friend WithEvents Btn_EditFactor As System.Windows.Forms.Button
    Friend WithEvents Txt_Factor As System.Windows.Forms.TextBox
    Friend WithEvents Btn_ConfirmChange As System.Windows.Forms.Button
	Friend WithEvents Label4 As System.Windows.Forms.Label
	Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Btn_Output As System.Windows.Forms.Button
    Friend WithEvents OutputMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Output_Preview As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Output_Print As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PilotLevel As System.Windows.Forms.ColumnHeader
    Friend WithEvents Btn_Clear As System.Windows.Forms.Button
    Friend WithEvents Team As System.Windows.Forms.ColumnHeader
    Friend WithEvents LstV_Sequences As System.Windows.Forms.ListView
    Friend WithEvents SeqNumber As System.Windows.Forms.ColumnHeader
    Friend WithEvents SeqClass As System.Windows.Forms.ColumnHeader
    Friend WithEvents SeqTitle As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Pan_Main As System.Windows.Forms.Panel
    Friend WithEvents Timer_CheckedChange As System.Windows.Forms.Timer
    Friend WithEvents Timer_NotNowChange As System.Windows.Forms.Timer
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Pbx_Help As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents FactorInfo As System.Windows.Forms.ColumnHeader
    Friend WithEvents Pan_Footer As System.Windows.Forms.Panel
    Friend WithEvents Pan_EdgeDown As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents Lab_HeightExt As System.Windows.Forms.Label
    Friend WithEvents Btn_CloseForm As System.Windows.Forms.Button
    Friend WithEvents SaveList As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Menu_SaveStay As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_SaveExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Menu_DiscardExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer_DropList As System.Windows.Forms.Timer
    Friend WithEvents Panel4 As Panel
    Friend WithEvents Label3 As Label
End Class
