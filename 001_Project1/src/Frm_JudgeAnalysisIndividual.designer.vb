Partial Class Frm_JudgeAnalysisIndividual
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_JudgeAnalysisIndividual))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ComboSeq = New System.Windows.Forms.ComboBox()
        Me.LstV_JdgSeq = New System.Windows.Forms.ListView()
        Me.Jname = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Jno = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Jstatus = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Nat = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Btn_ClearAll = New System.Windows.Forms.Button()
        Me.Chk_Sub1 = New System.Windows.Forms.CheckBox()
        Me.Chk_Main = New System.Windows.Forms.CheckBox()
        Me.Chk_Sub2 = New System.Windows.Forms.CheckBox()
        Me.Chk_WarmUp = New System.Windows.Forms.CheckBox()
        Me.Btn_CheckAll = New System.Windows.Forms.Button()
        Me.Pbx_Lock = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Lab_SeqStyle = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Timer_DropList = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.UtilitiesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Locking = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Defaults = New System.Windows.Forms.ToolStripMenuItem()
        Me.OutputToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Preview = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Print = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_Logo = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Margins = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Highlight = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Info = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.HdrStrip_2 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Rad_Number = New System.Windows.Forms.RadioButton()
        Me.Rad_Level = New System.Windows.Forms.RadioButton()
        Me.Rad_Title = New System.Windows.Forms.RadioButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Pbx_WarmUps = New System.Windows.Forms.PictureBox()
        Me.HdrStrip_1 = New System.Windows.Forms.Label()
        Me.PreviewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripLogo = New System.Windows.Forms.ToolStripMenuItem()
        Me.Toolstrip_Highlight = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.UserOptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintPageSizeAndMargins = New System.Windows.Forms.ToolStripMenuItem()
        Me.FairPlayProcessLogsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpSystemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Menu_SeqLocking = New System.Windows.Forms.ToolStripMenuItem()
        Me.OutputList = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.OutputPreview = New System.Windows.Forms.ToolStripMenuItem()
        Me.OutputPrint = New System.Windows.Forms.ToolStripMenuItem()
        Me.Btn_Output = New System.Windows.Forms.Button()
        Me.Timer_ItemsChecked = New System.Windows.Forms.Timer(Me.components)
        Me.Btn_CloseForm = New System.Windows.Forms.Button()
        CType(Me.Pbx_Lock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.Pbx_WarmUps, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.OutputList.SuspendLayout()
        Me.SuspendLayout()
        '
        'ComboSeq
        '
        Me.ComboSeq.BackColor = System.Drawing.Color.Honeydew
        Me.ComboSeq.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboSeq.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboSeq.FormattingEnabled = True
        Me.ComboSeq.ItemHeight = 13
        Me.ComboSeq.Location = New System.Drawing.Point(10, 56)
        Me.ComboSeq.MaxDropDownItems = 15
        Me.ComboSeq.Name = "ComboSeq"
        Me.ComboSeq.Size = New System.Drawing.Size(308, 21)
        Me.ComboSeq.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.ComboSeq, "Target sequence for Judge's Analysis")
        '
        'LstV_JdgSeq
        '
        Me.LstV_JdgSeq.AllowDrop = True
        Me.LstV_JdgSeq.BackColor = System.Drawing.Color.Ivory
        Me.LstV_JdgSeq.CheckBoxes = True
        Me.LstV_JdgSeq.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Jname, Me.Jno, Me.Jstatus, Me.Nat})
        Me.LstV_JdgSeq.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LstV_JdgSeq.FullRowSelect = True
        Me.LstV_JdgSeq.GridLines = True
        Me.LstV_JdgSeq.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.LstV_JdgSeq.HideSelection = False
        Me.LstV_JdgSeq.Location = New System.Drawing.Point(10, 173)
        Me.LstV_JdgSeq.Name = "LstV_JdgSeq"
        Me.LstV_JdgSeq.Size = New System.Drawing.Size(356, 198)
        Me.LstV_JdgSeq.TabIndex = 116
        Me.ToolTip1.SetToolTip(Me.LstV_JdgSeq, "These Judges are allocated to this sequence")
        Me.LstV_JdgSeq.UseCompatibleStateImageBehavior = False
        Me.LstV_JdgSeq.View = System.Windows.Forms.View.Details
        '
        'Jname
        '
        Me.Jname.Text = "     Judge's name"
        Me.Jname.Width = 186
        '
        'Jno
        '
        Me.Jno.Text = "№"
        Me.Jno.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Jno.Width = 30
        '
        'Jstatus
        '
        Me.Jstatus.Text = "Status"
        Me.Jstatus.Width = 78
        '
        'Nat
        '
        Me.Nat.Text = "Nat"
        Me.Nat.Width = 41
        '
        'Btn_ClearAll
        '
        Me.Btn_ClearAll.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_ClearAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_ClearAll.ForeColor = System.Drawing.Color.DarkRed
        Me.Btn_ClearAll.Image = CType(resources.GetObject("Btn_ClearAll.Image"), System.Drawing.Image)
        Me.Btn_ClearAll.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_ClearAll.Location = New System.Drawing.Point(88, 144)
        Me.Btn_ClearAll.Name = "Btn_ClearAll"
        Me.Btn_ClearAll.Size = New System.Drawing.Size(70, 23)
        Me.Btn_ClearAll.TabIndex = 118
        Me.Btn_ClearAll.Text = "Clear all"
        Me.Btn_ClearAll.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Btn_ClearAll, "Clear all Judge selections in the list")
        Me.Btn_ClearAll.UseVisualStyleBackColor = True
        '
        'Chk_Sub1
        '
        Me.Chk_Sub1.AutoSize = True
        Me.Chk_Sub1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_Sub1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Chk_Sub1.Location = New System.Drawing.Point(25, 48)
        Me.Chk_Sub1.Name = "Chk_Sub1"
        Me.Chk_Sub1.Size = New System.Drawing.Size(253, 17)
        Me.Chk_Sub1.TabIndex = 123
        Me.Chk_Sub1.Text = "Sub-report 1:      Review of anomalies per Judge"
        Me.ToolTip1.SetToolTip(Me.Chk_Sub1, "The report lists the FP anomalies from each Judge and the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "corresponding data from the other judges for comparison")
        Me.Chk_Sub1.UseVisualStyleBackColor = True
        '
        'Chk_Main
        '
        Me.Chk_Main.AutoSize = True
        Me.Chk_Main.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_Main.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Chk_Main.Location = New System.Drawing.Point(25, 30)
        Me.Chk_Main.Name = "Chk_Main"
        Me.Chk_Main.Size = New System.Drawing.Size(262, 17)
        Me.Chk_Main.TabIndex = 122
        Me.Chk_Main.Text = "Main report:        All marks from all Pilots per Judge"
        Me.ToolTip1.SetToolTip(Me.Chk_Main, "The full single-sequence Report with all Pilots" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "marks is produced when this item is checked")
        Me.Chk_Main.UseVisualStyleBackColor = True
        '
        'Chk_Sub2
        '
        Me.Chk_Sub2.AutoSize = True
        Me.Chk_Sub2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_Sub2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Chk_Sub2.Location = New System.Drawing.Point(25, 66)
        Me.Chk_Sub2.Name = "Chk_Sub2"
        Me.Chk_Sub2.Size = New System.Drawing.Size(262, 17)
        Me.Chk_Sub2.TabIndex = 124
        Me.Chk_Sub2.Text = "Sub-report 2:      Ranking Index Analysis per judge"
        Me.ToolTip1.SetToolTip(Me.Chk_Sub2, "This report details the construction" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "process for each Judges Ranking Index")
        Me.Chk_Sub2.UseVisualStyleBackColor = True
        '
        'Chk_WarmUp
        '
        Me.Chk_WarmUp.AutoSize = True
        Me.Chk_WarmUp.ForeColor = System.Drawing.Color.MediumBlue
        Me.Chk_WarmUp.Location = New System.Drawing.Point(25, 88)
        Me.Chk_WarmUp.Name = "Chk_WarmUp"
        Me.Chk_WarmUp.Size = New System.Drawing.Size(255, 17)
        Me.Chk_WarmUp.TabIndex = 586
        Me.Chk_WarmUp.Text = "Warm-Up pilots are NOT included in calculations"
        Me.ToolTip1.SetToolTip(Me.Chk_WarmUp, "If your Warm-Up pilots marks have been entered they" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "should normally be excluded from the calculated results")
        Me.Chk_WarmUp.UseVisualStyleBackColor = True
        '
        'Btn_CheckAll
        '
        Me.Btn_CheckAll.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_CheckAll.ForeColor = System.Drawing.Color.DarkGreen
        Me.Btn_CheckAll.Image = CType(resources.GetObject("Btn_CheckAll.Image"), System.Drawing.Image)
        Me.Btn_CheckAll.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_CheckAll.Location = New System.Drawing.Point(10, 144)
        Me.Btn_CheckAll.Name = "Btn_CheckAll"
        Me.Btn_CheckAll.Size = New System.Drawing.Size(73, 23)
        Me.Btn_CheckAll.TabIndex = 579
        Me.Btn_CheckAll.Text = "Check all"
        Me.Btn_CheckAll.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Btn_CheckAll, "Check all Judges for analysis")
        Me.Btn_CheckAll.UseVisualStyleBackColor = True
        '
        'Pbx_Lock
        '
        Me.Pbx_Lock.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Pbx_Lock.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Pbx_Lock.Location = New System.Drawing.Point(324, 55)
        Me.Pbx_Lock.Name = "Pbx_Lock"
        Me.Pbx_Lock.Size = New System.Drawing.Size(23, 23)
        Me.Pbx_Lock.TabIndex = 577
        Me.Pbx_Lock.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Pbx_Lock, "Change sequence" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Lock/Unlock state")
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox1.Location = New System.Drawing.Point(305, 97)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(61, 43)
        Me.PictureBox1.TabIndex = 550
        Me.PictureBox1.TabStop = False
        '
        'Lab_SeqStyle
        '
        Me.Lab_SeqStyle.AutoSize = True
        Me.Lab_SeqStyle.BackColor = System.Drawing.Color.Transparent
        Me.Lab_SeqStyle.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lab_SeqStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_SeqStyle.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_SeqStyle.Location = New System.Drawing.Point(13, 78)
        Me.Lab_SeqStyle.Name = "Lab_SeqStyle"
        Me.Lab_SeqStyle.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lab_SeqStyle.Size = New System.Drawing.Size(207, 12)
        Me.Lab_SeqStyle.TabIndex = 542
        Me.Lab_SeqStyle.Text = "Sequence type and FP setting - text set in code ..."
        Me.Lab_SeqStyle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(11, 38)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Sequence"
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Maroon
        Me.Label25.Location = New System.Drawing.Point(11, 108)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(289, 12)
        Me.Label25.TabIndex = 119
        Me.Label25.Text = "Note! The Pilot ranking in the report is PRIOR to deduction of penalties"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.MenuStrip1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UtilitiesToolStripMenuItem, Me.OutputToolStripMenuItem, Me.Menu_Info})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(393, 28)
        Me.MenuStrip1.TabIndex = 535
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'UtilitiesToolStripMenuItem
        '
        Me.UtilitiesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_Locking, Me.Menu_Defaults})
        Me.UtilitiesToolStripMenuItem.Image = My.Resources.Resources.menu_toolbox1
        Me.UtilitiesToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.UtilitiesToolStripMenuItem.Name = "UtilitiesToolStripMenuItem"
        Me.UtilitiesToolStripMenuItem.Size = New System.Drawing.Size(72, 24)
        Me.UtilitiesToolStripMenuItem.Text = "Toolbox"
        '
        'Menu_Locking
        '
        Me.Menu_Locking.Image = CType(resources.GetObject("Menu_Locking.Image"), System.Drawing.Image)
        Me.Menu_Locking.Name = "Menu_Locking"
        Me.Menu_Locking.Size = New System.Drawing.Size(263, 22)
        Me.Menu_Locking.Text = "Lock or Unlock Sequences"
        '
        'Menu_Defaults
        '
        Me.Menu_Defaults.Image = CType(resources.GetObject("Menu_Defaults.Image"), System.Drawing.Image)
        Me.Menu_Defaults.Name = "Menu_Defaults"
        Me.Menu_Defaults.Size = New System.Drawing.Size(263, 22)
        Me.Menu_Defaults.Text = "Settings and Defaults in this Contest File"
        '
        'OutputToolStripMenuItem
        '
        Me.OutputToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_Preview, Me.Menu_Print, Me.ToolStripSeparator8, Me.Menu_Logo, Me.Menu_Margins, Me.Menu_Highlight})
        Me.OutputToolStripMenuItem.Image = My.Resources.Resources.menu_output2
        Me.OutputToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.OutputToolStripMenuItem.Name = "OutputToolStripMenuItem"
        Me.OutputToolStripMenuItem.Size = New System.Drawing.Size(62, 24)
        Me.OutputToolStripMenuItem.Text = "Output"
        '
        'Menu_Preview
        '
        Me.Menu_Preview.Image = CType(resources.GetObject("Menu_Preview.Image"), System.Drawing.Image)
        Me.Menu_Preview.Name = "Menu_Preview"
        Me.Menu_Preview.Size = New System.Drawing.Size(240, 22)
        Me.Menu_Preview.Text = "Preview                       Ctrl + W"
        '
        'Menu_Print
        '
        Me.Menu_Print.Image = CType(resources.GetObject("Menu_Print.Image"), System.Drawing.Image)
        Me.Menu_Print.Name = "Menu_Print"
        Me.Menu_Print.Size = New System.Drawing.Size(240, 22)
        Me.Menu_Print.Text = "Print                             Ctrl + P"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(237, 6)
        '
        'Menu_Logo
        '
        Me.Menu_Logo.Image = CType(resources.GetObject("Menu_Logo.Image"), System.Drawing.Image)
        Me.Menu_Logo.Name = "Menu_Logo"
        Me.Menu_Logo.Size = New System.Drawing.Size(240, 22)
        Me.Menu_Logo.Text = "Logo control"
        '
        'Menu_Margins
        '
        Me.Menu_Margins.Image = CType(resources.GetObject("Menu_Margins.Image"), System.Drawing.Image)
        Me.Menu_Margins.Name = "Menu_Margins"
        Me.Menu_Margins.Size = New System.Drawing.Size(240, 22)
        Me.Menu_Margins.Text = "Print page size and margins"
        '
        'Menu_Highlight
        '
        Me.Menu_Highlight.Name = "Menu_Highlight"
        Me.Menu_Highlight.Size = New System.Drawing.Size(240, 22)
        Me.Menu_Highlight.Text = "Print highlighter on - click to turn off"
        '
        'Menu_Info
        '
        Me.Menu_Info.Image = My.Resources.Resources.menu_help1
        Me.Menu_Info.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Menu_Info.Name = "Menu_Info"
        Me.Menu_Info.Size = New System.Drawing.Size(61, 24)
        Me.Menu_Info.Text = "Help"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Controls.Add(Me.Pbx_Lock)
        Me.Panel1.Controls.Add(Me.Btn_ClearAll)
        Me.Panel1.Controls.Add(Me.Btn_CheckAll)
        Me.Panel1.Controls.Add(Me.HdrStrip_2)
        Me.Panel1.Controls.Add(Me.ComboSeq)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.Lab_SeqStyle)
        Me.Panel1.Controls.Add(Me.LstV_JdgSeq)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(7, 35)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(379, 384)
        Me.Panel1.TabIndex = 536
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.SeaShell
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.Label5)
        Me.Panel4.Location = New System.Drawing.Point(10, 97)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(284, 40)
        Me.Panel4.TabIndex = 581
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label5.Location = New System.Drawing.Point(3, 2)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(276, 30)
        Me.Label5.TabIndex = 577
        Me.Label5.Text = "First check the target Judges, then set the Options" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "you require and Output the Judge Analysis p" &
    "ages."
        '
        'HdrStrip_2
        '
        Me.HdrStrip_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HdrStrip_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HdrStrip_2.ForeColor = System.Drawing.Color.White
        Me.HdrStrip_2.Location = New System.Drawing.Point(0, -1)
        Me.HdrStrip_2.Name = "HdrStrip_2"
        Me.HdrStrip_2.Size = New System.Drawing.Size(378, 23)
        Me.HdrStrip_2.TabIndex = 546
        Me.HdrStrip_2.Text = "  Select the Sequence, then the Judges to analyse: "
        Me.HdrStrip_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Rad_Number)
        Me.Panel3.Controls.Add(Me.Rad_Level)
        Me.Panel3.Controls.Add(Me.Rad_Title)
        Me.Panel3.Location = New System.Drawing.Point(110, 29)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(177, 26)
        Me.Panel3.TabIndex = 574
        '
        'Rad_Number
        '
        Me.Rad_Number.AutoSize = True
        Me.Rad_Number.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rad_Number.ForeColor = System.Drawing.Color.DarkBlue
        Me.Rad_Number.Location = New System.Drawing.Point(4, 8)
        Me.Rad_Number.Name = "Rad_Number"
        Me.Rad_Number.Size = New System.Drawing.Size(56, 16)
        Me.Rad_Number.TabIndex = 590
        Me.Rad_Number.TabStop = True
        Me.Rad_Number.Text = "Number"
        Me.Rad_Number.UseVisualStyleBackColor = True
        '
        'Rad_Level
        '
        Me.Rad_Level.AutoSize = True
        Me.Rad_Level.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rad_Level.ForeColor = System.Drawing.Color.DarkBlue
        Me.Rad_Level.Location = New System.Drawing.Point(64, 8)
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
        Me.Rad_Title.ForeColor = System.Drawing.Color.DarkBlue
        Me.Rad_Title.Location = New System.Drawing.Point(113, 8)
        Me.Rad_Title.Name = "Rad_Title"
        Me.Rad_Title.Size = New System.Drawing.Size(40, 16)
        Me.Rad_Title.TabIndex = 568
        Me.Rad_Title.TabStop = True
        Me.Rad_Title.Text = "Title"
        Me.Rad_Title.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label4.Location = New System.Drawing.Point(75, 39)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(34, 12)
        Me.Label4.TabIndex = 573
        Me.Label4.Text = "Sort by"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Pbx_WarmUps)
        Me.Panel2.Controls.Add(Me.Chk_WarmUp)
        Me.Panel2.Controls.Add(Me.HdrStrip_1)
        Me.Panel2.Controls.Add(Me.Chk_Main)
        Me.Panel2.Controls.Add(Me.Chk_Sub2)
        Me.Panel2.Controls.Add(Me.Label25)
        Me.Panel2.Controls.Add(Me.Chk_Sub1)
        Me.Panel2.Location = New System.Drawing.Point(7, 424)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(379, 131)
        Me.Panel2.TabIndex = 537
        '
        'Pbx_WarmUps
        '
        Me.Pbx_WarmUps.Image = CType(resources.GetObject("Pbx_WarmUps.Image"), System.Drawing.Image)
        Me.Pbx_WarmUps.Location = New System.Drawing.Point(6, 89)
        Me.Pbx_WarmUps.Name = "Pbx_WarmUps"
        Me.Pbx_WarmUps.Size = New System.Drawing.Size(16, 16)
        Me.Pbx_WarmUps.TabIndex = 587
        Me.Pbx_WarmUps.TabStop = False
        '
        'HdrStrip_1
        '
        Me.HdrStrip_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HdrStrip_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HdrStrip_1.ForeColor = System.Drawing.Color.White
        Me.HdrStrip_1.Location = New System.Drawing.Point(0, 0)
        Me.HdrStrip_1.Name = "HdrStrip_1"
        Me.HdrStrip_1.Size = New System.Drawing.Size(378, 23)
        Me.HdrStrip_1.TabIndex = 546
        Me.HdrStrip_1.Text = "  Report options:"
        Me.HdrStrip_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PreviewToolStripMenuItem
        '
        Me.PreviewToolStripMenuItem.Name = "PreviewToolStripMenuItem"
        Me.PreviewToolStripMenuItem.Size = New System.Drawing.Size(215, 22)
        Me.PreviewToolStripMenuItem.Text = "Preview"
        '
        'PrintToolStripMenuItem
        '
        Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
        Me.PrintToolStripMenuItem.Size = New System.Drawing.Size(215, 22)
        Me.PrintToolStripMenuItem.Text = "Print"
        '
        'ToolStripLogo
        '
        Me.ToolStripLogo.Name = "ToolStripLogo"
        Me.ToolStripLogo.Size = New System.Drawing.Size(215, 22)
        Me.ToolStripLogo.Text = "Logo control"
        '
        'Toolstrip_Highlight
        '
        Me.Toolstrip_Highlight.AutoToolTip = True
        Me.Toolstrip_Highlight.Name = "Toolstrip_Highlight"
        Me.Toolstrip_Highlight.Size = New System.Drawing.Size(215, 22)
        Me.Toolstrip_Highlight.Text = "Print highlighter on - click to turn off"
        Me.Toolstrip_Highlight.ToolTipText = "See 'Contest settings and defaults' for colours"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(212, 6)
        '
        'UserOptionsToolStripMenuItem
        '
        Me.UserOptionsToolStripMenuItem.Name = "UserOptionsToolStripMenuItem"
        Me.UserOptionsToolStripMenuItem.Size = New System.Drawing.Size(215, 22)
        Me.UserOptionsToolStripMenuItem.Text = "Contest settings and defaults"
        '
        'PrintPageSizeAndMargins
        '
        Me.PrintPageSizeAndMargins.Name = "PrintPageSizeAndMargins"
        Me.PrintPageSizeAndMargins.Size = New System.Drawing.Size(215, 22)
        Me.PrintPageSizeAndMargins.Text = "Print page size and margins"
        '
        'FairPlayProcessLogsToolStripMenuItem
        '
        Me.FairPlayProcessLogsToolStripMenuItem.Name = "FairPlayProcessLogsToolStripMenuItem"
        Me.FairPlayProcessLogsToolStripMenuItem.Size = New System.Drawing.Size(215, 22)
        Me.FairPlayProcessLogsToolStripMenuItem.Text = "Raw / FairPlay processing Logs"
        '
        'HelpSystemToolStripMenuItem
        '
        Me.HelpSystemToolStripMenuItem.Name = "HelpSystemToolStripMenuItem"
        Me.HelpSystemToolStripMenuItem.Size = New System.Drawing.Size(215, 22)
        Me.HelpSystemToolStripMenuItem.Text = "Instructions for this form"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.BackColor = System.Drawing.Color.Honeydew
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PreviewToolStripMenuItem, Me.PrintToolStripMenuItem, Me.ToolStripLogo, Me.PrintPageSizeAndMargins, Me.Toolstrip_Highlight, Me.ToolStripSeparator1, Me.Menu_SeqLocking, Me.UserOptionsToolStripMenuItem, Me.FairPlayProcessLogsToolStripMenuItem, Me.HelpSystemToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.ShowImageMargin = False
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(216, 208)
        '
        'Menu_SeqLocking
        '
        Me.Menu_SeqLocking.Image = CType(resources.GetObject("Menu_SeqLocking.Image"), System.Drawing.Image)
        Me.Menu_SeqLocking.Name = "Menu_SeqLocking"
        Me.Menu_SeqLocking.Size = New System.Drawing.Size(215, 22)
        Me.Menu_SeqLocking.Text = "Lock or Unlock Sequences"
        '
        'OutputList
        '
        Me.OutputList.AutoSize = False
        Me.OutputList.BackColor = System.Drawing.Color.Honeydew
        Me.OutputList.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OutputList.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OutputPreview, Me.OutputPrint})
        Me.OutputList.Name = "CtxMenuOutput"
        Me.OutputList.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.OutputList.Size = New System.Drawing.Size(127, 48)
        '
        'OutputPreview
        '
        Me.OutputPreview.Image = CType(resources.GetObject("OutputPreview.Image"), System.Drawing.Image)
        Me.OutputPreview.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OutputPreview.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.OutputPreview.Name = "OutputPreview"
        Me.OutputPreview.Size = New System.Drawing.Size(156, 22)
        Me.OutputPreview.Text = "Preview     Ctrl-W"
        Me.OutputPreview.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OutputPrint
        '
        Me.OutputPrint.Image = My.Resources.Resources.btn_printer0
        Me.OutputPrint.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OutputPrint.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.OutputPrint.Name = "OutputPrint"
        Me.OutputPrint.Size = New System.Drawing.Size(156, 22)
        Me.OutputPrint.Text = "Print           Ctrl-P"
        '
        'Btn_Output
        '
        Me.Btn_Output.ForeColor = System.Drawing.Color.DarkBlue
        Me.Btn_Output.Image = CType(resources.GetObject("Btn_Output.Image"), System.Drawing.Image)
        Me.Btn_Output.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_Output.Location = New System.Drawing.Point(115, 561)
        Me.Btn_Output.Name = "Btn_Output"
        Me.Btn_Output.Size = New System.Drawing.Size(91, 23)
        Me.Btn_Output.TabIndex = 575
        Me.Btn_Output.Text = "     Output ..."
        Me.Btn_Output.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_Output.UseVisualStyleBackColor = True
        '
        'Btn_CloseForm
        '
        Me.Btn_CloseForm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn_CloseForm.Image = CType(resources.GetObject("Btn_CloseForm.Image"), System.Drawing.Image)
        Me.Btn_CloseForm.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_CloseForm.Location = New System.Drawing.Point(7, 561)
        Me.Btn_CloseForm.Name = "Btn_CloseForm"
        Me.Btn_CloseForm.Size = New System.Drawing.Size(102, 23)
        Me.Btn_CloseForm.TabIndex = 576
        Me.Btn_CloseForm.Text = "Close the Form"
        Me.Btn_CloseForm.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Btn_CloseForm.UseVisualStyleBackColor = True
        '
        'Frm_JudgeAnalysisIndividual
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(393, 591)
        Me.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Controls.Add(Me.Btn_CloseForm)
        Me.Controls.Add(Me.Btn_Output)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_JudgeAnalysisIndividual"
        Me.Text = "    Judge Single Sequence FPS Analysis Reports"
        CType(Me.Pbx_Lock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.Pbx_WarmUps, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.OutputList.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
