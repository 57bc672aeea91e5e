<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_JudgeAnalysisOverall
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_JudgeAnalysisOverall))
        Me.ToolStrip_Print = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_Defaults = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_Preview = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Btn_ClearAll = New System.Windows.Forms.Button()
        Me.Btn_CheckAll = New System.Windows.Forms.Button()
        Me.Lstv_Seq = New System.Windows.Forms.ListView()
        Me.Sequences = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Level = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LockStatus = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.WUpilots = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ToolStrip_Margins = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_Help = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_FPSlogs = New System.Windows.Forms.ToolStripMenuItem()
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStrip_Logo = New System.Windows.Forms.ToolStripMenuItem()
        Me.Toolstrip_Highlight = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStrip_SeqLocking = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_JudgePanels = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_SequenceDesign = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.UtilitiesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Locking = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_JudgePanels = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_SequenceManager = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Defaults = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_SortSequence = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_SortLevel = New System.Windows.Forms.ToolStripMenuItem()
        Me.OutputToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Preview = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Print = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_CSV = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_Logo = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Margins = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Flags = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Highlight = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Info = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label_WuManage = New System.Windows.Forms.Label()
        Me.HdrStrip_2 = New System.Windows.Forms.Label()
        Me.Lbl_ItemsChecked = New System.Windows.Forms.Label()
        Me.OutputList = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.OutputPreview = New System.Windows.Forms.ToolStripMenuItem()
        Me.OutputPrint = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.OutputCSV = New System.Windows.Forms.ToolStripMenuItem()
        Me.Btn_Output = New System.Windows.Forms.Button()
        Me.Timer_DropList = New System.Windows.Forms.Timer(Me.components)
        Me.Btn_CloseForm = New System.Windows.Forms.Button()
        Me.Timer_Unlocked = New System.Windows.Forms.Timer(Me.components)
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.OutputList.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip_Print
        '
        Me.ToolStrip_Print.Name = "ToolStrip_Print"
        Me.ToolStrip_Print.Size = New System.Drawing.Size(215, 22)
        Me.ToolStrip_Print.Text = "Print"
        '
        'ToolStrip_Defaults
        '
        Me.ToolStrip_Defaults.Name = "ToolStrip_Defaults"
        Me.ToolStrip_Defaults.Size = New System.Drawing.Size(215, 22)
        Me.ToolStrip_Defaults.Text = "Contest settings and defaults"
        '
        'ToolStrip_Preview
        '
        Me.ToolStrip_Preview.Name = "ToolStrip_Preview"
        Me.ToolStrip_Preview.Size = New System.Drawing.Size(215, 22)
        Me.ToolStrip_Preview.Text = "Preview"
        '
        'Btn_ClearAll
        '
        Me.Btn_ClearAll.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_ClearAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_ClearAll.ForeColor = System.Drawing.Color.DarkRed
        Me.Btn_ClearAll.Image = CType(resources.GetObject("Btn_ClearAll.Image"), System.Drawing.Image)
        Me.Btn_ClearAll.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_ClearAll.Location = New System.Drawing.Point(86, 133)
        Me.Btn_ClearAll.Name = "Btn_ClearAll"
        Me.Btn_ClearAll.Size = New System.Drawing.Size(67, 23)
        Me.Btn_ClearAll.TabIndex = 577
        Me.Btn_ClearAll.Text = "Clear all"
        Me.Btn_ClearAll.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Btn_ClearAll, "Clear all selections")
        Me.Btn_ClearAll.UseVisualStyleBackColor = True
        '
        'Btn_CheckAll
        '
        Me.Btn_CheckAll.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_CheckAll.ForeColor = System.Drawing.Color.DarkGreen
        Me.Btn_CheckAll.Image = CType(resources.GetObject("Btn_CheckAll.Image"), System.Drawing.Image)
        Me.Btn_CheckAll.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_CheckAll.Location = New System.Drawing.Point(9, 133)
        Me.Btn_CheckAll.Name = "Btn_CheckAll"
        Me.Btn_CheckAll.Size = New System.Drawing.Size(73, 23)
        Me.Btn_CheckAll.TabIndex = 578
        Me.Btn_CheckAll.Text = "Check all"
        Me.Btn_CheckAll.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Btn_CheckAll, "Check all Judges for analysis")
        Me.Btn_CheckAll.UseVisualStyleBackColor = True
        '
        'Lstv_Seq
        '
        Me.Lstv_Seq.BackColor = System.Drawing.Color.Ivory
        Me.Lstv_Seq.CheckBoxes = True
        Me.Lstv_Seq.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Sequences, Me.Level, Me.LockStatus, Me.WUpilots})
        Me.Lstv_Seq.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lstv_Seq.GridLines = True
        Me.Lstv_Seq.HideSelection = False
        Me.Lstv_Seq.LabelWrap = False
        Me.Lstv_Seq.Location = New System.Drawing.Point(9, 162)
        Me.Lstv_Seq.MultiSelect = False
        Me.Lstv_Seq.Name = "Lstv_Seq"
        Me.Lstv_Seq.Size = New System.Drawing.Size(478, 214)
        Me.Lstv_Seq.TabIndex = 0
        Me.Lstv_Seq.UseCompatibleStateImageBehavior = False
        Me.Lstv_Seq.View = System.Windows.Forms.View.Details
        '
        'Sequences
        '
        Me.Sequences.Text = "      List of Active sequences that use FPS"
        Me.Sequences.Width = 274
        '
        'Level
        '
        Me.Level.Text = "Level"
        Me.Level.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Level.Width = 54
        '
        'LockStatus
        '
        Me.LockStatus.Text = "Lock status"
        Me.LockStatus.Width = 70
        '
        'WUpilots
        '
        Me.WUpilots.Text = "W/Ups"
        '
        'ToolStrip_Margins
        '
        Me.ToolStrip_Margins.Name = "ToolStrip_Margins"
        Me.ToolStrip_Margins.Size = New System.Drawing.Size(215, 22)
        Me.ToolStrip_Margins.Text = "Print page size and margins"
        '
        'ToolStrip_Help
        '
        Me.ToolStrip_Help.Name = "ToolStrip_Help"
        Me.ToolStrip_Help.Size = New System.Drawing.Size(215, 22)
        Me.ToolStrip_Help.Text = "Instructions for this form"
        '
        'ToolStrip_FPSlogs
        '
        Me.ToolStrip_FPSlogs.Name = "ToolStrip_FPSlogs"
        Me.ToolStrip_FPSlogs.Size = New System.Drawing.Size(215, 22)
        Me.ToolStrip_FPSlogs.Text = "Raw / FairPlay processing Logs"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.BackColor = System.Drawing.Color.Honeydew
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStrip_Preview, Me.ToolStrip_Print, Me.ToolStrip_Logo, Me.ToolStrip_Margins, Me.Toolstrip_Highlight, Me.ToolStripSeparator4, Me.ToolStrip_SeqLocking, Me.ToolStrip_JudgePanels, Me.ToolStrip_SequenceDesign, Me.ToolStrip_Defaults, Me.ToolStrip_FPSlogs, Me.ToolStrip_Help})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.ShowImageMargin = False
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(216, 252)
        '
        'ToolStrip_Logo
        '
        Me.ToolStrip_Logo.Name = "ToolStrip_Logo"
        Me.ToolStrip_Logo.Size = New System.Drawing.Size(215, 22)
        Me.ToolStrip_Logo.Text = "Logo control"
        '
        'Toolstrip_Highlight
        '
        Me.Toolstrip_Highlight.Name = "Toolstrip_Highlight"
        Me.Toolstrip_Highlight.Size = New System.Drawing.Size(215, 22)
        Me.Toolstrip_Highlight.Text = "Print highlighter on - click to turn off"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(212, 6)
        '
        'ToolStrip_SeqLocking
        '
        Me.ToolStrip_SeqLocking.Image = CType(resources.GetObject("ToolStrip_SeqLocking.Image"), System.Drawing.Image)
        Me.ToolStrip_SeqLocking.Name = "ToolStrip_SeqLocking"
        Me.ToolStrip_SeqLocking.Size = New System.Drawing.Size(215, 22)
        Me.ToolStrip_SeqLocking.Text = "Sequence locking"
        '
        'ToolStrip_JudgePanels
        '
        Me.ToolStrip_JudgePanels.Name = "ToolStrip_JudgePanels"
        Me.ToolStrip_JudgePanels.Size = New System.Drawing.Size(215, 22)
        Me.ToolStrip_JudgePanels.Text = "Review the Judging Panels"
        '
        'ToolStrip_SequenceDesign
        '
        Me.ToolStrip_SequenceDesign.Name = "ToolStrip_SequenceDesign"
        Me.ToolStrip_SequenceDesign.Size = New System.Drawing.Size(215, 22)
        Me.ToolStrip_SequenceDesign.Text = "Sequence Design Manager"
        '
        'PrintDocument1
        '
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox1.Location = New System.Drawing.Point(409, 47)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(61, 43)
        Me.PictureBox1.TabIndex = 550
        Me.PictureBox1.TabStop = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label5.Location = New System.Drawing.Point(4, 5)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(380, 30)
        Me.Label5.TabIndex = 121
        Me.Label5.Text = "Check one or more sequences and use the Output system to process" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the overall Judge analysis."
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.MenuStrip1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UtilitiesToolStripMenuItem, Me.ToolStripMenuItem1, Me.OutputToolStripMenuItem, Me.Menu_Info})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(511, 28)
        Me.MenuStrip1.TabIndex = 536
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'UtilitiesToolStripMenuItem
        '
        Me.UtilitiesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_Locking, Me.Menu_JudgePanels, Me.Menu_SequenceManager, Me.Menu_Defaults})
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
        Me.Menu_Locking.Size = New System.Drawing.Size(311, 22)
        Me.Menu_Locking.Text = "Review:   Sequence Locks"
        '
        'Menu_JudgePanels
        '
        Me.Menu_JudgePanels.Image = CType(resources.GetObject("Menu_JudgePanels.Image"), System.Drawing.Image)
        Me.Menu_JudgePanels.Name = "Menu_JudgePanels"
        Me.Menu_JudgePanels.Size = New System.Drawing.Size(311, 22)
        Me.Menu_JudgePanels.Text = ". . .           Judging Panels"
        '
        'Menu_SequenceManager
        '
        Me.Menu_SequenceManager.Image = CType(resources.GetObject("Menu_SequenceManager.Image"), System.Drawing.Image)
        Me.Menu_SequenceManager.Name = "Menu_SequenceManager"
        Me.Menu_SequenceManager.Size = New System.Drawing.Size(311, 22)
        Me.Menu_SequenceManager.Text = ". . .           Sequence Manager"
        '
        'Menu_Defaults
        '
        Me.Menu_Defaults.Image = CType(resources.GetObject("Menu_Defaults.Image"), System.Drawing.Image)
        Me.Menu_Defaults.Name = "Menu_Defaults"
        Me.Menu_Defaults.Size = New System.Drawing.Size(311, 22)
        Me.Menu_Defaults.Text = ". . .           Settings and Defaults in this Contest File"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_SortSequence, Me.Menu_SortLevel})
        Me.ToolStripMenuItem1.Image = CType(resources.GetObject("ToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(94, 24)
        Me.ToolStripMenuItem1.Text = "Sorting by ..."
        '
        'Menu_SortSequence
        '
        Me.Menu_SortSequence.Name = "Menu_SortSequence"
        Me.Menu_SortSequence.Size = New System.Drawing.Size(123, 22)
        Me.Menu_SortSequence.Text = "Sequence"
        '
        'Menu_SortLevel
        '
        Me.Menu_SortLevel.Name = "Menu_SortLevel"
        Me.Menu_SortLevel.Size = New System.Drawing.Size(123, 22)
        Me.Menu_SortLevel.Text = "Level"
        '
        'OutputToolStripMenuItem
        '
        Me.OutputToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_Preview, Me.Menu_Print, Me.Menu_CSV, Me.ToolStripSeparator8, Me.Menu_Logo, Me.Menu_Margins, Me.Menu_Flags, Me.Menu_Highlight})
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
        'Menu_CSV
        '
        Me.Menu_CSV.Image = CType(resources.GetObject("Menu_CSV.Image"), System.Drawing.Image)
        Me.Menu_CSV.Name = "Menu_CSV"
        Me.Menu_CSV.Size = New System.Drawing.Size(240, 22)
        Me.Menu_CSV.Text = "Make an Excel data file"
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
        'Menu_Flags
        '
        Me.Menu_Flags.Name = "Menu_Flags"
        Me.Menu_Flags.Size = New System.Drawing.Size(240, 22)
        Me.Menu_Flags.Text = "Team flags on - click to turn off"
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
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.Btn_ClearAll)
        Me.Panel1.Controls.Add(Me.Label_WuManage)
        Me.Panel1.Controls.Add(Me.Btn_CheckAll)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.HdrStrip_2)
        Me.Panel1.Controls.Add(Me.Lstv_Seq)
        Me.Panel1.Location = New System.Drawing.Point(7, 33)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(498, 389)
        Me.Panel1.TabIndex = 537
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label3.Location = New System.Drawing.Point(4, 74)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(346, 15)
        Me.Label3.TabIndex = 591
        Me.Label3.Text = "Sequences must be Locked - use the Toolbox menu to do this."
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label1.Location = New System.Drawing.Point(4, 39)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(371, 30)
        Me.Label1.TabIndex = 121
        Me.Label1.Text = "Each sequence must have the same people in each Judging Panel" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to enable DRARATIA to merge the c" & _
    "ombined results."
        '
        'Label_WuManage
        '
        Me.Label_WuManage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_WuManage.ForeColor = System.Drawing.Color.DarkRed
        Me.Label_WuManage.Location = New System.Drawing.Point(403, 93)
        Me.Label_WuManage.Name = "Label_WuManage"
        Me.Label_WuManage.Size = New System.Drawing.Size(77, 28)
        Me.Label_WuManage.TabIndex = 538
        Me.Label_WuManage.Text = "Check" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "W/U pilots!"
        Me.Label_WuManage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HdrStrip_2
        '
        Me.HdrStrip_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HdrStrip_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HdrStrip_2.ForeColor = System.Drawing.Color.White
        Me.HdrStrip_2.Location = New System.Drawing.Point(0, 0)
        Me.HdrStrip_2.Name = "HdrStrip_2"
        Me.HdrStrip_2.Size = New System.Drawing.Size(497, 23)
        Me.HdrStrip_2.TabIndex = 547
        Me.HdrStrip_2.Text = "  Select FPS sequences for single / combined analysis:"
        Me.HdrStrip_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lbl_ItemsChecked
        '
        Me.Lbl_ItemsChecked.AutoSize = True
        Me.Lbl_ItemsChecked.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_ItemsChecked.Location = New System.Drawing.Point(209, 433)
        Me.Lbl_ItemsChecked.Name = "Lbl_ItemsChecked"
        Me.Lbl_ItemsChecked.Size = New System.Drawing.Size(39, 13)
        Me.Lbl_ItemsChecked.TabIndex = 538
        Me.Lbl_ItemsChecked.Text = "Label1"
        '
        'OutputList
        '
        Me.OutputList.AutoSize = False
        Me.OutputList.BackColor = System.Drawing.Color.Honeydew
        Me.OutputList.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OutputList.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OutputPreview, Me.OutputPrint, Me.ToolStripSeparator2, Me.OutputCSV})
        Me.OutputList.Name = "CtxMenuOutput"
        Me.OutputList.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.OutputList.Size = New System.Drawing.Size(127, 76)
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
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(123, 6)
        '
        'OutputCSV
        '
        Me.OutputCSV.ForeColor = System.Drawing.Color.Purple
        Me.OutputCSV.Image = CType(resources.GetObject("OutputCSV.Image"), System.Drawing.Image)
        Me.OutputCSV.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.OutputCSV.Name = "OutputCSV"
        Me.OutputCSV.Size = New System.Drawing.Size(156, 22)
        Me.OutputCSV.Text = "Excel data file"
        '
        'Btn_Output
        '
        Me.Btn_Output.ForeColor = System.Drawing.Color.DarkBlue
        Me.Btn_Output.Image = CType(resources.GetObject("Btn_Output.Image"), System.Drawing.Image)
        Me.Btn_Output.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_Output.Location = New System.Drawing.Point(115, 428)
        Me.Btn_Output.Name = "Btn_Output"
        Me.Btn_Output.Size = New System.Drawing.Size(91, 23)
        Me.Btn_Output.TabIndex = 576
        Me.Btn_Output.Text = "     Output ..."
        Me.Btn_Output.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_Output.UseVisualStyleBackColor = True
        '
        'Timer_DropList
        '
        '
        'Btn_CloseForm
        '
        Me.Btn_CloseForm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn_CloseForm.Image = CType(resources.GetObject("Btn_CloseForm.Image"), System.Drawing.Image)
        Me.Btn_CloseForm.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_CloseForm.Location = New System.Drawing.Point(7, 428)
        Me.Btn_CloseForm.Name = "Btn_CloseForm"
        Me.Btn_CloseForm.Size = New System.Drawing.Size(102, 23)
        Me.Btn_CloseForm.TabIndex = 577
        Me.Btn_CloseForm.Text = "Close the Form"
        Me.Btn_CloseForm.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Btn_CloseForm.UseVisualStyleBackColor = True
        '
        'Timer_Unlocked
        '
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.SeaShell
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Location = New System.Drawing.Point(9, 28)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(390, 99)
        Me.Panel2.TabIndex = 580
        '
        'Frm_JudgeAnalysisOverall
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(511, 459)
        Me.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Controls.Add(Me.Btn_CloseForm)
        Me.Controls.Add(Me.Btn_Output)
        Me.Controls.Add(Me.Lbl_ItemsChecked)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_JudgeAnalysisOverall"
        Me.Text = "  Chief Judge's Overall / Combined FPS Anomalies Report"
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.OutputList.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip_Print As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip_Defaults As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip_Preview As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ToolStrip_Margins As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip_Help As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip_FPSlogs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents Lstv_Seq As System.Windows.Forms.ListView
    Friend WithEvents Level As System.Windows.Forms.ColumnHeader
    Friend WithEvents Sequences As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStrip_Logo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Toolstrip_Highlight As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents UtilitiesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Defaults As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OutputToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Preview As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Print As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Logo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Highlight As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Info As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents HdrStrip_2 As System.Windows.Forms.Label
    Friend WithEvents Lbl_ItemsChecked As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Menu_Flags As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Margins As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OutputList As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents OutputPreview As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OutputPrint As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents OutputCSV As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_CSV As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Btn_Output As System.Windows.Forms.Button
    Friend WithEvents Btn_ClearAll As System.Windows.Forms.Button
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_SortSequence As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_SortLevel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Btn_CheckAll As System.Windows.Forms.Button
    Friend WithEvents Timer_DropList As System.Windows.Forms.Timer
    Friend WithEvents Btn_CloseForm As System.Windows.Forms.Button
    Friend WithEvents ToolStrip_SeqLocking As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Locking As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ToolStrip_JudgePanels As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LockStatus As System.Windows.Forms.ColumnHeader
    Friend WithEvents Timer_Unlocked As System.Windows.Forms.Timer
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents WUpilots As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label_WuManage As System.Windows.Forms.Label
    Friend WithEvents Menu_JudgePanels As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_SequenceManager As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip_SequenceDesign As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
End Class
