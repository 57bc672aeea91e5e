Partial Class Frm_ProcMarkSheets
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_ProcMarkSheets))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Lab_CutPilots = New System.Windows.Forms.Label()
        Me.Lab_SeqStyle = New System.Windows.Forms.Label()
        Me.Chk_FlyOrdNumber = New System.Windows.Forms.CheckBox()
        Me.Lab_AllSelected = New System.Windows.Forms.Label()
        Me.Chk_PilotNumber = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Lab_SeqCompleted = New System.Windows.Forms.Label()
        Me.ComboSeq = New System.Windows.Forms.ComboBox()
        Me.Btn_ClearAll = New System.Windows.Forms.Button()
        Me.Btn_SelectAll = New System.Windows.Forms.Button()
        Me.Opt_PsortPnum = New System.Windows.Forms.RadioButton()
        Me.Opt_PsortAcReg = New System.Windows.Forms.RadioButton()
        Me.Chk_BoxErrors = New System.Windows.Forms.CheckBox()
        Me.LstV_Pmark = New System.Windows.Forms.ListView()
        Me.PilotNum = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.PilotName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.AcReg = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Opt_PsortSname = New System.Windows.Forms.RadioButton()
        Me.Opt_PsortFname = New System.Windows.Forms.RadioButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PrntContextMenuStrip = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.PrntToolStripMenuItem_OldCalc = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStrip_Preview = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_Print = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_PrintDialog = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStrip_Logo = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_Margins = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStrip_Flags = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_Highlight = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_Photo = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStrip_PhotoManager = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_SeqLocking = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStrip_Help = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_UserOptions = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_FairPlay = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_ScoreAdjustment = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer_LabAllSelected = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.UtilitiesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_PhotoManager = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Lock = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Defaults = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_Logs = New System.Windows.Forms.ToolStripMenuItem()
        Me.OutputToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Preview = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Print = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_PrintDialog = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_Logo = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Margins = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_Flags = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Photo = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Highlight = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Info = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Chk_WarmUp = New System.Windows.Forms.CheckBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Pbx_Lock = New System.Windows.Forms.PictureBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Rad_Number = New System.Windows.Forms.RadioButton()
        Me.Rad_Level = New System.Windows.Forms.RadioButton()
        Me.Rad_Title = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.HdrStrip_1 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Lab_PropFPS = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.OutputList = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Output_Preview = New System.Windows.Forms.ToolStripMenuItem()
        Me.Output_Print = New System.Windows.Forms.ToolStripMenuItem()
        Me.Output_PrintDialog = New System.Windows.Forms.ToolStripMenuItem()
        Me.Btn_Output = New System.Windows.Forms.Button()
        Me.Timer_ItemsChecked = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_DropList = New System.Windows.Forms.Timer(Me.components)
        Me.Btn_CloseForm = New System.Windows.Forms.Button()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PrntContextMenuStrip.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.MenuStrip.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.Pbx_Lock, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.OutputList.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox1.Location = New System.Drawing.Point(189, 107)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(54, 61)
        Me.PictureBox1.TabIndex = 551
        Me.PictureBox1.TabStop = False
        '
        'Lab_CutPilots
        '
        Me.Lab_CutPilots.AutoSize = True
        Me.Lab_CutPilots.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_CutPilots.ForeColor = System.Drawing.Color.MediumBlue
        Me.Lab_CutPilots.Location = New System.Drawing.Point(385, 275)
        Me.Lab_CutPilots.Name = "Lab_CutPilots"
        Me.Lab_CutPilots.Size = New System.Drawing.Size(284, 12)
        Me.Lab_CutPilots.TabIndex = 541
        Me.Lab_CutPilots.Text = "●   Pilots in red are 'Cut' from the Flying Order, and are not selectable."
        '
        'Lab_SeqStyle
        '
        Me.Lab_SeqStyle.AutoSize = True
        Me.Lab_SeqStyle.BackColor = System.Drawing.Color.Transparent
        Me.Lab_SeqStyle.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lab_SeqStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_SeqStyle.ForeColor = System.Drawing.Color.DimGray
        Me.Lab_SeqStyle.Location = New System.Drawing.Point(11, 77)
        Me.Lab_SeqStyle.Name = "Lab_SeqStyle"
        Me.Lab_SeqStyle.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lab_SeqStyle.Size = New System.Drawing.Size(207, 12)
        Me.Lab_SeqStyle.TabIndex = 540
        Me.Lab_SeqStyle.Text = "Sequence type and FP setting - text set in code ..."
        Me.Lab_SeqStyle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Chk_FlyOrdNumber
        '
        Me.Chk_FlyOrdNumber.AutoSize = True
        Me.Chk_FlyOrdNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_FlyOrdNumber.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Chk_FlyOrdNumber.Location = New System.Drawing.Point(30, 195)
        Me.Chk_FlyOrdNumber.Name = "Chk_FlyOrdNumber"
        Me.Chk_FlyOrdNumber.Size = New System.Drawing.Size(192, 17)
        Me.Chk_FlyOrdNumber.TabIndex = 535
        Me.Chk_FlyOrdNumber.Text = "Show Pilots F/O number with name"
        Me.ToolTip1.SetToolTip(Me.Chk_FlyOrdNumber, "Tick to print the Pilots flying" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "order to the left of the name")
        Me.Chk_FlyOrdNumber.UseVisualStyleBackColor = True
        '
        'Lab_AllSelected
        '
        Me.Lab_AllSelected.BackColor = System.Drawing.Color.Honeydew
        Me.Lab_AllSelected.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lab_AllSelected.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_AllSelected.ForeColor = System.Drawing.Color.DarkGreen
        Me.Lab_AllSelected.Location = New System.Drawing.Point(425, 17)
        Me.Lab_AllSelected.Name = "Lab_AllSelected"
        Me.Lab_AllSelected.Size = New System.Drawing.Size(100, 21)
        Me.Lab_AllSelected.TabIndex = 112
        Me.Lab_AllSelected.Text = "All pilots selected"
        Me.Lab_AllSelected.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Chk_PilotNumber
        '
        Me.Chk_PilotNumber.AutoSize = True
        Me.Chk_PilotNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_PilotNumber.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Chk_PilotNumber.Location = New System.Drawing.Point(30, 213)
        Me.Chk_PilotNumber.Name = "Chk_PilotNumber"
        Me.Chk_PilotNumber.Size = New System.Drawing.Size(224, 17)
        Me.Chk_PilotNumber.TabIndex = 115
        Me.Chk_PilotNumber.Text = "Show Pilots registration number with name"
        Me.ToolTip1.SetToolTip(Me.Chk_PilotNumber, "Tick to print the Pilots number" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to the left of the name")
        Me.Chk_PilotNumber.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label3.Location = New System.Drawing.Point(28, 271)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(243, 12)
        Me.Label3.TabIndex = 118
        Me.Label3.Text = "To match the Sequence Locking, output pages will display:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label4.Location = New System.Drawing.Point(27, 180)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(95, 12)
        Me.Label4.TabIndex = 118
        Me.Label4.Text = "On the Output sheets:"
        '
        'Lab_SeqCompleted
        '
        Me.Lab_SeqCompleted.AutoSize = True
        Me.Lab_SeqCompleted.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_SeqCompleted.ForeColor = System.Drawing.Color.Black
        Me.Lab_SeqCompleted.Location = New System.Drawing.Point(29, 287)
        Me.Lab_SeqCompleted.Name = "Lab_SeqCompleted"
        Me.Lab_SeqCompleted.Size = New System.Drawing.Size(86, 13)
        Me.Lab_SeqCompleted.TabIndex = 104
        Me.Lab_SeqCompleted.Text = "Text set by code"
        '
        'ComboSeq
        '
        Me.ComboSeq.BackColor = System.Drawing.Color.Honeydew
        Me.ComboSeq.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboSeq.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboSeq.FormattingEnabled = True
        Me.ComboSeq.Location = New System.Drawing.Point(10, 54)
        Me.ComboSeq.MaxDropDownItems = 15
        Me.ComboSeq.Name = "ComboSeq"
        Me.ComboSeq.Size = New System.Drawing.Size(294, 21)
        Me.ComboSeq.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.ComboSeq, "Target sequence for FPS Marks check-sheets")
        '
        'Btn_ClearAll
        '
        Me.Btn_ClearAll.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_ClearAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_ClearAll.ForeColor = System.Drawing.Color.DarkRed
        Me.Btn_ClearAll.Image = CType(resources.GetObject("Btn_ClearAll.Image"), System.Drawing.Image)
        Me.Btn_ClearAll.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_ClearAll.Location = New System.Drawing.Point(433, 354)
        Me.Btn_ClearAll.Name = "Btn_ClearAll"
        Me.Btn_ClearAll.Size = New System.Drawing.Size(76, 23)
        Me.Btn_ClearAll.TabIndex = 92
        Me.Btn_ClearAll.Text = "Clear all  "
        Me.Btn_ClearAll.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Btn_ClearAll, "Clear all selections")
        Me.Btn_ClearAll.UseVisualStyleBackColor = True
        '
        'Btn_SelectAll
        '
        Me.Btn_SelectAll.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_SelectAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_SelectAll.ForeColor = System.Drawing.Color.DarkGreen
        Me.Btn_SelectAll.Image = CType(resources.GetObject("Btn_SelectAll.Image"), System.Drawing.Image)
        Me.Btn_SelectAll.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_SelectAll.Location = New System.Drawing.Point(351, 354)
        Me.Btn_SelectAll.Name = "Btn_SelectAll"
        Me.Btn_SelectAll.Size = New System.Drawing.Size(76, 23)
        Me.Btn_SelectAll.TabIndex = 92
        Me.Btn_SelectAll.Text = "Check all"
        Me.Btn_SelectAll.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Btn_SelectAll, "Select every Pilot listed here")
        Me.Btn_SelectAll.UseVisualStyleBackColor = True
        '
        'Opt_PsortPnum
        '
        Me.Opt_PsortPnum.AutoSize = True
        Me.Opt_PsortPnum.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Opt_PsortPnum.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Opt_PsortPnum.Location = New System.Drawing.Point(81, 153)
        Me.Opt_PsortPnum.Name = "Opt_PsortPnum"
        Me.Opt_PsortPnum.Size = New System.Drawing.Size(58, 16)
        Me.Opt_PsortPnum.TabIndex = 101
        Me.Opt_PsortPnum.TabStop = True
        Me.Opt_PsortPnum.Text = "Pilot No."
        Me.ToolTip1.SetToolTip(Me.Opt_PsortPnum, "Sort the list by the Pilots registration number")
        Me.Opt_PsortPnum.UseVisualStyleBackColor = True
        '
        'Opt_PsortAcReg
        '
        Me.Opt_PsortAcReg.AutoSize = True
        Me.Opt_PsortAcReg.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Opt_PsortAcReg.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Opt_PsortAcReg.Location = New System.Drawing.Point(81, 137)
        Me.Opt_PsortAcReg.Name = "Opt_PsortAcReg"
        Me.Opt_PsortAcReg.Size = New System.Drawing.Size(57, 16)
        Me.Opt_PsortAcReg.TabIndex = 100
        Me.Opt_PsortAcReg.TabStop = True
        Me.Opt_PsortAcReg.Text = "A/c Reg"
        Me.ToolTip1.SetToolTip(Me.Opt_PsortAcReg, "Sort the list by aeroplane registration mark")
        Me.Opt_PsortAcReg.UseVisualStyleBackColor = True
        '
        'Chk_BoxErrors
        '
        Me.Chk_BoxErrors.AutoSize = True
        Me.Chk_BoxErrors.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_BoxErrors.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Chk_BoxErrors.Location = New System.Drawing.Point(30, 231)
        Me.Chk_BoxErrors.Name = "Chk_BoxErrors"
        Me.Chk_BoxErrors.Size = New System.Drawing.Size(216, 17)
        Me.Chk_BoxErrors.TabIndex = 102
        Me.Chk_BoxErrors.Text = "Box items that have any FairPlay conflict"
        Me.ToolTip1.SetToolTip(Me.Chk_BoxErrors, "Tick here to print a black box around all data on the check-sheet" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "that is revised dur" & _
        "ing the FairPlay results calculation process")
        Me.Chk_BoxErrors.UseVisualStyleBackColor = True
        '
        'LstV_Pmark
        '
        Me.LstV_Pmark.BackColor = System.Drawing.Color.Ivory
        Me.LstV_Pmark.CheckBoxes = True
        Me.LstV_Pmark.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.PilotNum, Me.PilotName, Me.AcReg})
        Me.LstV_Pmark.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LstV_Pmark.FullRowSelect = True
        Me.LstV_Pmark.GridLines = True
        Me.LstV_Pmark.HideSelection = False
        Me.LstV_Pmark.LabelWrap = False
        Me.LstV_Pmark.Location = New System.Drawing.Point(339, 35)
        Me.LstV_Pmark.Name = "LstV_Pmark"
        Me.LstV_Pmark.Size = New System.Drawing.Size(343, 232)
        Me.LstV_Pmark.TabIndex = 2
        Me.LstV_Pmark.UseCompatibleStateImageBehavior = False
        Me.LstV_Pmark.View = System.Windows.Forms.View.Details
        '
        'PilotNum
        '
        Me.PilotNum.Text = "Pilot №"
        Me.PilotNum.Width = 47
        '
        'PilotName
        '
        Me.PilotName.Text = "Pilots with Marks entered ..."
        Me.PilotName.Width = 200
        '
        'AcReg
        '
        Me.AcReg.Text = "A/c Reg"
        Me.AcReg.Width = 75
        '
        'Opt_PsortSname
        '
        Me.Opt_PsortSname.AutoSize = True
        Me.Opt_PsortSname.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Opt_PsortSname.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Opt_PsortSname.Location = New System.Drawing.Point(81, 121)
        Me.Opt_PsortSname.Name = "Opt_PsortSname"
        Me.Opt_PsortSname.Size = New System.Drawing.Size(66, 16)
        Me.Opt_PsortSname.TabIndex = 97
        Me.Opt_PsortSname.TabStop = True
        Me.Opt_PsortSname.Text = "Last name"
        Me.ToolTip1.SetToolTip(Me.Opt_PsortSname, "Sort the list by Pilots last name")
        Me.Opt_PsortSname.UseVisualStyleBackColor = True
        '
        'Opt_PsortFname
        '
        Me.Opt_PsortFname.AutoSize = True
        Me.Opt_PsortFname.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Opt_PsortFname.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Opt_PsortFname.Location = New System.Drawing.Point(81, 105)
        Me.Opt_PsortFname.Name = "Opt_PsortFname"
        Me.Opt_PsortFname.Size = New System.Drawing.Size(67, 16)
        Me.Opt_PsortFname.TabIndex = 98
        Me.Opt_PsortFname.TabStop = True
        Me.Opt_PsortFname.Text = "First name"
        Me.ToolTip1.SetToolTip(Me.Opt_PsortFname, "Sort the list by Pilots first name")
        Me.Opt_PsortFname.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label2.Location = New System.Drawing.Point(12, 107)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(66, 12)
        Me.Label2.TabIndex = 96
        Me.Label2.Text = "Sort the list by:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PrntContextMenuStrip
        '
        Me.PrntContextMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PrntToolStripMenuItem_OldCalc})
        Me.PrntContextMenuStrip.Name = "PrntContextMenuStrip"
        Me.PrntContextMenuStrip.ShowImageMargin = False
        Me.PrntContextMenuStrip.Size = New System.Drawing.Size(134, 26)
        '
        'PrntToolStripMenuItem_OldCalc
        '
        Me.PrntToolStripMenuItem_OldCalc.Name = "PrntToolStripMenuItem_OldCalc"
        Me.PrntToolStripMenuItem_OldCalc.Size = New System.Drawing.Size(133, 22)
        Me.PrntToolStripMenuItem_OldCalc.Text = "Text set by code"
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.BackColor = System.Drawing.Color.Honeydew
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStrip_Preview, Me.ToolStrip_Print, Me.ToolStrip_PrintDialog, Me.ToolStripSeparator6, Me.ToolStrip_Logo, Me.ToolStrip_Margins, Me.ToolStripSeparator5, Me.ToolStrip_Flags, Me.ToolStrip_Highlight, Me.ToolStrip_Photo, Me.ToolStripSeparator1, Me.ToolStrip_PhotoManager, Me.ToolStrip_SeqLocking, Me.ToolStripSeparator3, Me.ToolStrip_Help, Me.ToolStrip_UserOptions, Me.ToolStrip_FairPlay, Me.ToolStrip_ScoreAdjustment})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.ShowImageMargin = False
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(228, 336)
        '
        'ToolStrip_Preview
        '
        Me.ToolStrip_Preview.Name = "ToolStrip_Preview"
        Me.ToolStrip_Preview.Size = New System.Drawing.Size(227, 22)
        Me.ToolStrip_Preview.Text = "Preview                                  Ctrl + W"
        '
        'ToolStrip_Print
        '
        Me.ToolStrip_Print.Name = "ToolStrip_Print"
        Me.ToolStrip_Print.Size = New System.Drawing.Size(227, 22)
        Me.ToolStrip_Print.Text = "Print                                        Ctrl + P"
        '
        'ToolStrip_PrintDialog
        '
        Me.ToolStrip_PrintDialog.Name = "ToolStrip_PrintDialog"
        Me.ToolStrip_PrintDialog.Size = New System.Drawing.Size(227, 22)
        Me.ToolStrip_PrintDialog.Text = "Print dialog                              Ctrl + D"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(224, 6)
        '
        'ToolStrip_Logo
        '
        Me.ToolStrip_Logo.Name = "ToolStrip_Logo"
        Me.ToolStrip_Logo.Size = New System.Drawing.Size(227, 22)
        Me.ToolStrip_Logo.Text = "Logo control"
        '
        'ToolStrip_Margins
        '
        Me.ToolStrip_Margins.Name = "ToolStrip_Margins"
        Me.ToolStrip_Margins.Size = New System.Drawing.Size(227, 22)
        Me.ToolStrip_Margins.Text = "Print page size and margins"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(224, 6)
        '
        'ToolStrip_Flags
        '
        Me.ToolStrip_Flags.Name = "ToolStrip_Flags"
        Me.ToolStrip_Flags.Size = New System.Drawing.Size(227, 22)
        Me.ToolStrip_Flags.Text = "Team flags on - click to turn off"
        '
        'ToolStrip_Highlight
        '
        Me.ToolStrip_Highlight.Name = "ToolStrip_Highlight"
        Me.ToolStrip_Highlight.Size = New System.Drawing.Size(227, 22)
        Me.ToolStrip_Highlight.Text = "Print highlighter on - click to turn off"
        '
        'ToolStrip_Photo
        '
        Me.ToolStrip_Photo.Name = "ToolStrip_Photo"
        Me.ToolStrip_Photo.Size = New System.Drawing.Size(227, 22)
        Me.ToolStrip_Photo.Text = "Pilot photos ON - click to turn ON"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(224, 6)
        '
        'ToolStrip_PhotoManager
        '
        Me.ToolStrip_PhotoManager.Name = "ToolStrip_PhotoManager"
        Me.ToolStrip_PhotoManager.Size = New System.Drawing.Size(227, 22)
        Me.ToolStrip_PhotoManager.Text = "Photo Manager"
        '
        'ToolStrip_SeqLocking
        '
        Me.ToolStrip_SeqLocking.Name = "ToolStrip_SeqLocking"
        Me.ToolStrip_SeqLocking.Size = New System.Drawing.Size(227, 22)
        Me.ToolStrip_SeqLocking.Text = "Lock or Unlock Sequences"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(224, 6)
        '
        'ToolStrip_Help
        '
        Me.ToolStrip_Help.Name = "ToolStrip_Help"
        Me.ToolStrip_Help.Size = New System.Drawing.Size(227, 22)
        Me.ToolStrip_Help.Text = "Instructions for this form"
        '
        'ToolStrip_UserOptions
        '
        Me.ToolStrip_UserOptions.Name = "ToolStrip_UserOptions"
        Me.ToolStrip_UserOptions.Size = New System.Drawing.Size(227, 22)
        Me.ToolStrip_UserOptions.Text = "Contest settings and defaults"
        '
        'ToolStrip_FairPlay
        '
        Me.ToolStrip_FairPlay.Name = "ToolStrip_FairPlay"
        Me.ToolStrip_FairPlay.Size = New System.Drawing.Size(227, 22)
        Me.ToolStrip_FairPlay.Text = "Raw / FairPlay processing Logs"
        '
        'ToolStrip_ScoreAdjustment
        '
        Me.ToolStrip_ScoreAdjustment.BackColor = System.Drawing.Color.MistyRose
        Me.ToolStrip_ScoreAdjustment.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip_ScoreAdjustment.Name = "ToolStrip_ScoreAdjustment"
        Me.ToolStrip_ScoreAdjustment.Size = New System.Drawing.Size(227, 22)
        Me.ToolStrip_ScoreAdjustment.Text = "Non-CIVA Score Adjustment"
        '
        'MenuStrip
        '
        Me.MenuStrip.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.MenuStrip.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UtilitiesToolStripMenuItem, Me.OutputToolStripMenuItem, Me.Menu_Info})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(717, 24)
        Me.MenuStrip.TabIndex = 538
        Me.MenuStrip.Text = "MenuStrip1"
        '
        'UtilitiesToolStripMenuItem
        '
        Me.UtilitiesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_PhotoManager, Me.Menu_Lock, Me.Menu_Defaults, Me.ToolStripSeparator14, Me.Menu_Logs})
        Me.UtilitiesToolStripMenuItem.Image = My.Resources.Resources.menu_toolbox1
        Me.UtilitiesToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.UtilitiesToolStripMenuItem.Name = "UtilitiesToolStripMenuItem"
        Me.UtilitiesToolStripMenuItem.Size = New System.Drawing.Size(72, 20)
        Me.UtilitiesToolStripMenuItem.Text = "Toolbox"
        '
        'Menu_PhotoManager
        '
        Me.Menu_PhotoManager.Image = CType(resources.GetObject("Menu_PhotoManager.Image"), System.Drawing.Image)
        Me.Menu_PhotoManager.Name = "Menu_PhotoManager"
        Me.Menu_PhotoManager.Size = New System.Drawing.Size(263, 22)
        Me.Menu_PhotoManager.Text = "Photo Manager"
        '
        'Menu_Lock
        '
        Me.Menu_Lock.Image = CType(resources.GetObject("Menu_Lock.Image"), System.Drawing.Image)
        Me.Menu_Lock.Name = "Menu_Lock"
        Me.Menu_Lock.Size = New System.Drawing.Size(263, 22)
        Me.Menu_Lock.Text = "Lock or Unlock Sequences"
        '
        'Menu_Defaults
        '
        Me.Menu_Defaults.Image = CType(resources.GetObject("Menu_Defaults.Image"), System.Drawing.Image)
        Me.Menu_Defaults.Name = "Menu_Defaults"
        Me.Menu_Defaults.Size = New System.Drawing.Size(263, 22)
        Me.Menu_Defaults.Text = "Settings and Defaults in this Contest File"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(260, 6)
        '
        'Menu_Logs
        '
        Me.Menu_Logs.Image = CType(resources.GetObject("Menu_Logs.Image"), System.Drawing.Image)
        Me.Menu_Logs.Name = "Menu_Logs"
        Me.Menu_Logs.Size = New System.Drawing.Size(263, 22)
        Me.Menu_Logs.Text = "Raw / FairPlay processing Logs"
        '
        'OutputToolStripMenuItem
        '
        Me.OutputToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_Preview, Me.Menu_Print, Me.Menu_PrintDialog, Me.ToolStripSeparator2, Me.Menu_Logo, Me.Menu_Margins, Me.ToolStripSeparator11, Me.Menu_Flags, Me.Menu_Photo, Me.Menu_Highlight})
        Me.OutputToolStripMenuItem.Image = My.Resources.Resources.menu_output2
        Me.OutputToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.OutputToolStripMenuItem.Name = "OutputToolStripMenuItem"
        Me.OutputToolStripMenuItem.Size = New System.Drawing.Size(62, 20)
        Me.OutputToolStripMenuItem.Text = "Output"
        '
        'Menu_Preview
        '
        Me.Menu_Preview.Image = CType(resources.GetObject("Menu_Preview.Image"), System.Drawing.Image)
        Me.Menu_Preview.Name = "Menu_Preview"
        Me.Menu_Preview.Size = New System.Drawing.Size(264, 22)
        Me.Menu_Preview.Text = "Preview the batch                      Ctrl + W"
        '
        'Menu_Print
        '
        Me.Menu_Print.Image = CType(resources.GetObject("Menu_Print.Image"), System.Drawing.Image)
        Me.Menu_Print.Name = "Menu_Print"
        Me.Menu_Print.Size = New System.Drawing.Size(264, 22)
        Me.Menu_Print.Text = "Print the batch                            Ctrl + P"
        '
        'Menu_PrintDialog
        '
        Me.Menu_PrintDialog.Image = CType(resources.GetObject("Menu_PrintDialog.Image"), System.Drawing.Image)
        Me.Menu_PrintDialog.Name = "Menu_PrintDialog"
        Me.Menu_PrintDialog.Size = New System.Drawing.Size(264, 22)
        Me.Menu_PrintDialog.Text = "Print dialog                                  Ctrl + D"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(261, 6)
        '
        'Menu_Logo
        '
        Me.Menu_Logo.Image = CType(resources.GetObject("Menu_Logo.Image"), System.Drawing.Image)
        Me.Menu_Logo.Name = "Menu_Logo"
        Me.Menu_Logo.Size = New System.Drawing.Size(264, 22)
        Me.Menu_Logo.Text = "Logo control"
        '
        'Menu_Margins
        '
        Me.Menu_Margins.Image = CType(resources.GetObject("Menu_Margins.Image"), System.Drawing.Image)
        Me.Menu_Margins.Name = "Menu_Margins"
        Me.Menu_Margins.Size = New System.Drawing.Size(264, 22)
        Me.Menu_Margins.Text = "Print page size and margins"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(261, 6)
        '
        'Menu_Flags
        '
        Me.Menu_Flags.Name = "Menu_Flags"
        Me.Menu_Flags.Size = New System.Drawing.Size(264, 22)
        Me.Menu_Flags.Text = "Team flags on - click to turn off"
        '
        'Menu_Photo
        '
        Me.Menu_Photo.Name = "Menu_Photo"
        Me.Menu_Photo.Size = New System.Drawing.Size(264, 22)
        Me.Menu_Photo.Text = "Pilot photos on - click to turn off"
        '
        'Menu_Highlight
        '
        Me.Menu_Highlight.Name = "Menu_Highlight"
        Me.Menu_Highlight.Size = New System.Drawing.Size(264, 22)
        Me.Menu_Highlight.Text = "Print highlighter on - click to turn off"
        '
        'Menu_Info
        '
        Me.Menu_Info.Image = My.Resources.Resources.menu_help1
        Me.Menu_Info.Name = "Menu_Info"
        Me.Menu_Info.Size = New System.Drawing.Size(57, 20)
        Me.Menu_Info.Text = "Help"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Lab_AllSelected)
        Me.Panel1.Controls.Add(Me.Chk_WarmUp)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Pbx_Lock)
        Me.Panel1.Controls.Add(Me.ComboSeq)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.HdrStrip_1)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.Lab_CutPilots)
        Me.Panel1.Controls.Add(Me.Lab_SeqStyle)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Chk_FlyOrdNumber)
        Me.Panel1.Controls.Add(Me.Opt_PsortFname)
        Me.Panel1.Controls.Add(Me.Opt_PsortSname)
        Me.Panel1.Controls.Add(Me.LstV_Pmark)
        Me.Panel1.Controls.Add(Me.Chk_BoxErrors)
        Me.Panel1.Controls.Add(Me.Chk_PilotNumber)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Opt_PsortAcReg)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Opt_PsortPnum)
        Me.Panel1.Controls.Add(Me.Lab_SeqCompleted)
        Me.Panel1.Location = New System.Drawing.Point(10, 34)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(698, 314)
        Me.Panel1.TabIndex = 539
        '
        'Chk_WarmUp
        '
        Me.Chk_WarmUp.AutoSize = True
        Me.Chk_WarmUp.ForeColor = System.Drawing.Color.Black
        Me.Chk_WarmUp.Location = New System.Drawing.Point(30, 249)
        Me.Chk_WarmUp.Name = "Chk_WarmUp"
        Me.Chk_WarmUp.Size = New System.Drawing.Size(255, 17)
        Me.Chk_WarmUp.TabIndex = 586
        Me.Chk_WarmUp.Text = "Warm-Up pilots are NOT included in calculations"
        Me.ToolTip1.SetToolTip(Me.Chk_WarmUp, "If your Warm-Up pilots marks have been entered they" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "should normally be excluded from" & _
        " the calculated results")
        Me.Chk_WarmUp.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label6.Location = New System.Drawing.Point(291, 38)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(32, 12)
        Me.Label6.TabIndex = 579
        Me.Label6.Text = "Status"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Pbx_Lock
        '
        Me.Pbx_Lock.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Pbx_Lock.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Pbx_Lock.Location = New System.Drawing.Point(308, 53)
        Me.Pbx_Lock.Name = "Pbx_Lock"
        Me.Pbx_Lock.Size = New System.Drawing.Size(23, 23)
        Me.Pbx_Lock.TabIndex = 577
        Me.Pbx_Lock.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Pbx_Lock, "Change sequence" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Lock/Unlock state")
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Rad_Number)
        Me.Panel2.Controls.Add(Me.Rad_Level)
        Me.Panel2.Controls.Add(Me.Rad_Title)
        Me.Panel2.Location = New System.Drawing.Point(111, 31)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(160, 26)
        Me.Panel2.TabIndex = 575
        '
        'Rad_Number
        '
        Me.Rad_Number.AutoSize = True
        Me.Rad_Number.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rad_Number.ForeColor = System.Drawing.Color.DarkBlue
        Me.Rad_Number.Location = New System.Drawing.Point(4, 5)
        Me.Rad_Number.Name = "Rad_Number"
        Me.Rad_Number.Size = New System.Drawing.Size(56, 16)
        Me.Rad_Number.TabIndex = 587
        Me.Rad_Number.TabStop = True
        Me.Rad_Number.Text = "Number"
        Me.Rad_Number.UseVisualStyleBackColor = True
        '
        'Rad_Level
        '
        Me.Rad_Level.AutoSize = True
        Me.Rad_Level.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rad_Level.ForeColor = System.Drawing.Color.MediumBlue
        Me.Rad_Level.Location = New System.Drawing.Point(61, 5)
        Me.Rad_Level.Name = "Rad_Level"
        Me.Rad_Level.Size = New System.Drawing.Size(46, 16)
        Me.Rad_Level.TabIndex = 569
        Me.Rad_Level.TabStop = True
        Me.Rad_Level.Text = "Level"
        Me.Rad_Level.UseVisualStyleBackColor = True
        '
        'Rad_Title
        '
        Me.Rad_Title.AutoSize = True
        Me.Rad_Title.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rad_Title.ForeColor = System.Drawing.Color.MediumBlue
        Me.Rad_Title.Location = New System.Drawing.Point(110, 5)
        Me.Rad_Title.Name = "Rad_Title"
        Me.Rad_Title.Size = New System.Drawing.Size(40, 16)
        Me.Rad_Title.TabIndex = 568
        Me.Rad_Title.TabStop = True
        Me.Rad_Title.Text = "Title"
        Me.Rad_Title.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label1.Location = New System.Drawing.Point(76, 38)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(34, 12)
        Me.Label1.TabIndex = 574
        Me.Label1.Text = "Sort by"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label7.Location = New System.Drawing.Point(347, 275)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(33, 12)
        Me.Label7.TabIndex = 541
        Me.Label7.Text = "Notes:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(11, 37)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(59, 13)
        Me.Label5.TabIndex = 573
        Me.Label5.Text = "Sequence:"
        '
        'HdrStrip_1
        '
        Me.HdrStrip_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HdrStrip_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HdrStrip_1.ForeColor = System.Drawing.Color.White
        Me.HdrStrip_1.Location = New System.Drawing.Point(0, 0)
        Me.HdrStrip_1.Name = "HdrStrip_1"
        Me.HdrStrip_1.Size = New System.Drawing.Size(697, 23)
        Me.HdrStrip_1.TabIndex = 546
        Me.HdrStrip_1.Text = "   Print some / all Pilots FPS check-sheets:"
        Me.HdrStrip_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label8.Location = New System.Drawing.Point(385, 288)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(266, 12)
        Me.Label8.TabIndex = 541
        Me.Label8.Text = "●   A Pilot who has been disqualified will not be shown in this list."
        '
        'Lab_PropFPS
        '
        Me.Lab_PropFPS.AutoSize = True
        Me.Lab_PropFPS.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_PropFPS.ForeColor = System.Drawing.Color.DarkRed
        Me.Lab_PropFPS.Location = New System.Drawing.Point(575, 360)
        Me.Lab_PropFPS.Name = "Lab_PropFPS"
        Me.Lab_PropFPS.Size = New System.Drawing.Size(117, 12)
        Me.Lab_PropFPS.TabIndex = 583
        Me.Lab_PropFPS.Text = "Proportional FPS requested"
        '
        'OutputList
        '
        Me.OutputList.AutoSize = False
        Me.OutputList.BackColor = System.Drawing.Color.Honeydew
        Me.OutputList.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OutputList.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Output_Preview, Me.Output_Print, Me.Output_PrintDialog})
        Me.OutputList.Name = "CtxMenuOutput"
        Me.OutputList.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.OutputList.Size = New System.Drawing.Size(155, 69)
        '
        'Output_Preview
        '
        Me.Output_Preview.Image = CType(resources.GetObject("Output_Preview.Image"), System.Drawing.Image)
        Me.Output_Preview.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Output_Preview.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Output_Preview.Name = "Output_Preview"
        Me.Output_Preview.Size = New System.Drawing.Size(180, 22)
        Me.Output_Preview.Text = "Preview          Ctrl + W"
        Me.Output_Preview.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Output_Print
        '
        Me.Output_Print.Image = My.Resources.Resources.btn_printer0
        Me.Output_Print.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Output_Print.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Output_Print.Name = "Output_Print"
        Me.Output_Print.Size = New System.Drawing.Size(180, 22)
        Me.Output_Print.Text = "Print                Ctrl + P"
        '
        'Output_PrintDialog
        '
        Me.Output_PrintDialog.Image = CType(resources.GetObject("Output_PrintDialog.Image"), System.Drawing.Image)
        Me.Output_PrintDialog.Name = "Output_PrintDialog"
        Me.Output_PrintDialog.Size = New System.Drawing.Size(180, 22)
        Me.Output_PrintDialog.Text = "Print dialog      Ctrl + D"
        '
        'Btn_Output
        '
        Me.Btn_Output.ForeColor = System.Drawing.Color.DarkBlue
        Me.Btn_Output.Image = CType(resources.GetObject("Btn_Output.Image"), System.Drawing.Image)
        Me.Btn_Output.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_Output.Location = New System.Drawing.Point(119, 354)
        Me.Btn_Output.Name = "Btn_Output"
        Me.Btn_Output.Size = New System.Drawing.Size(91, 23)
        Me.Btn_Output.TabIndex = 571
        Me.Btn_Output.Text = "     Output ..."
        Me.Btn_Output.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_Output.UseVisualStyleBackColor = True
        '
        'Btn_CloseForm
        '
        Me.Btn_CloseForm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn_CloseForm.Image = CType(resources.GetObject("Btn_CloseForm.Image"), System.Drawing.Image)
        Me.Btn_CloseForm.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_CloseForm.Location = New System.Drawing.Point(10, 354)
        Me.Btn_CloseForm.Name = "Btn_CloseForm"
        Me.Btn_CloseForm.Size = New System.Drawing.Size(102, 23)
        Me.Btn_CloseForm.TabIndex = 584
        Me.Btn_CloseForm.Text = "Close the Form"
        Me.Btn_CloseForm.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Btn_CloseForm.UseVisualStyleBackColor = True
        '
        'Frm_ProcMarkSheets
        '
        Me.AcceptButton = Me.Btn_SelectAll
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(717, 385)
        Me.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Controls.Add(Me.Btn_CloseForm)
        Me.Controls.Add(Me.Lab_PropFPS)
        Me.Controls.Add(Me.Btn_Output)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.MenuStrip)
        Me.Controls.Add(Me.Btn_SelectAll)
        Me.Controls.Add(Me.Btn_ClearAll)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_ProcMarkSheets"
        Me.Text = "  Print a batch of FairPlay Processed Marks Check Sheets"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PrntContextMenuStrip.ResumeLayout(False)
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.Pbx_Lock, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.OutputList.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
