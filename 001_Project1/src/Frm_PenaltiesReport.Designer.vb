<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_PenaltiesReport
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_PenaltiesReport))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Lstv_Seq = New System.Windows.Forms.ListView()
        Me.Sequences = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Level = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Btn_UnCheckAll = New System.Windows.Forms.Button()
        Me.Btn_CheckAll = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Rad_ZerosOnly = New System.Windows.Forms.RadioButton()
        Me.Rad_PensOnly = New System.Windows.Forms.RadioButton()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStrip_Preview = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_Print = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_Dialog = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItemCSV = New System.Windows.Forms.ToolStripMenuItem()
        Me.Toolstrip_Highlight = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLogo = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintPageSizeAndMargins = New System.Windows.Forms.ToolStripMenuItem()
        Me.UserOptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.HelpSystemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Backup_ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.UtilitiesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_TitleEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Defaults = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Backup = New System.Windows.Forms.ToolStripMenuItem()
        Me.OutputToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Preview = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Print = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_PrintDialog = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_CSV = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Logo = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Margins = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_Highlight = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Info = New System.Windows.Forms.ToolStripMenuItem()
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.HdrStrip_2 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Btn_Output = New System.Windows.Forms.Button()
        Me.OutputList = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Output_Preview = New System.Windows.Forms.ToolStripMenuItem()
        Me.Output_Print = New System.Windows.Forms.ToolStripMenuItem()
        Me.Output_PrintDialog = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.OutputCSV = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer_OutputBtn = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_DropList = New System.Windows.Forms.Timer(Me.components)
        Me.Btn_CloseForm = New System.Windows.Forms.Button()
        Me.Timer_Startup = New System.Windows.Forms.Timer(Me.components)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.OutputList.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox1.Location = New System.Drawing.Point(285, 42)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(61, 43)
        Me.PictureBox1.TabIndex = 549
        Me.PictureBox1.TabStop = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label5.Location = New System.Drawing.Point(213, 103)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(96, 12)
        Me.Label5.TabIndex = 128
        Me.Label5.Text = "Sequences to process"
        '
        'Lstv_Seq
        '
        Me.Lstv_Seq.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.Lstv_Seq.BackColor = System.Drawing.Color.Ivory
        Me.Lstv_Seq.CheckBoxes = True
        Me.Lstv_Seq.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Sequences, Me.Level})
        Me.Lstv_Seq.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lstv_Seq.GridLines = True
        Me.Lstv_Seq.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.Lstv_Seq.HideSelection = False
        Me.Lstv_Seq.LabelWrap = False
        Me.Lstv_Seq.Location = New System.Drawing.Point(9, 125)
        Me.Lstv_Seq.MultiSelect = False
        Me.Lstv_Seq.Name = "Lstv_Seq"
        Me.Lstv_Seq.Size = New System.Drawing.Size(337, 197)
        Me.Lstv_Seq.TabIndex = 1
        Me.Lstv_Seq.UseCompatibleStateImageBehavior = False
        Me.Lstv_Seq.View = System.Windows.Forms.View.Details
        '
        'Sequences
        '
        Me.Sequences.Text = "List of available sequences"
        Me.Sequences.Width = 275
        '
        'Level
        '
        Me.Level.Text = "Level"
        Me.Level.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Level.Width = 41
        '
        'Btn_UnCheckAll
        '
        Me.Btn_UnCheckAll.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_UnCheckAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_UnCheckAll.ForeColor = System.Drawing.Color.DarkRed
        Me.Btn_UnCheckAll.Image = CType(resources.GetObject("Btn_UnCheckAll.Image"), System.Drawing.Image)
        Me.Btn_UnCheckAll.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_UnCheckAll.Location = New System.Drawing.Point(109, 98)
        Me.Btn_UnCheckAll.Name = "Btn_UnCheckAll"
        Me.Btn_UnCheckAll.Size = New System.Drawing.Size(94, 21)
        Me.Btn_UnCheckAll.TabIndex = 127
        Me.Btn_UnCheckAll.Text = "     Clear all lines"
        Me.Btn_UnCheckAll.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Btn_UnCheckAll, "Un-Check all sequences")
        Me.Btn_UnCheckAll.UseVisualStyleBackColor = True
        '
        'Btn_CheckAll
        '
        Me.Btn_CheckAll.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_CheckAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_CheckAll.ForeColor = System.Drawing.Color.DarkGreen
        Me.Btn_CheckAll.Image = CType(resources.GetObject("Btn_CheckAll.Image"), System.Drawing.Image)
        Me.Btn_CheckAll.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_CheckAll.Location = New System.Drawing.Point(9, 98)
        Me.Btn_CheckAll.Name = "Btn_CheckAll"
        Me.Btn_CheckAll.Size = New System.Drawing.Size(98, 21)
        Me.Btn_CheckAll.TabIndex = 126
        Me.Btn_CheckAll.Text = "Check all lines"
        Me.Btn_CheckAll.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Btn_CheckAll, "Check to include all sequences in the report")
        Me.Btn_CheckAll.UseVisualStyleBackColor = True
        '
        'Rad_ZerosOnly
        '
        Me.Rad_ZerosOnly.AutoSize = True
        Me.Rad_ZerosOnly.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rad_ZerosOnly.Location = New System.Drawing.Point(19, 69)
        Me.Rad_ZerosOnly.Name = "Rad_ZerosOnly"
        Me.Rad_ZerosOnly.Size = New System.Drawing.Size(121, 17)
        Me.Rad_ZerosOnly.TabIndex = 1
        Me.Rad_ZerosOnly.TabStop = True
        Me.Rad_ZerosOnly.Text = "HZ+PZ (set in code)"
        Me.ToolTip1.SetToolTip(Me.Rad_ZerosOnly, "Report for the selected sequences" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "on all HZ's, and PZ's if FPS is used")
        Me.Rad_ZerosOnly.UseVisualStyleBackColor = True
        '
        'Rad_PensOnly
        '
        Me.Rad_PensOnly.AutoSize = True
        Me.Rad_PensOnly.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rad_PensOnly.Location = New System.Drawing.Point(19, 51)
        Me.Rad_PensOnly.Name = "Rad_PensOnly"
        Me.Rad_PensOnly.Size = New System.Drawing.Size(112, 17)
        Me.Rad_PensOnly.TabIndex = 0
        Me.Rad_PensOnly.TabStop = True
        Me.Rad_PensOnly.Text = "Penalties awarded"
        Me.ToolTip1.SetToolTip(Me.Rad_PensOnly, "Report for the selected" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "sequences on all Penalties")
        Me.Rad_PensOnly.UseVisualStyleBackColor = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.BackColor = System.Drawing.Color.Honeydew
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStrip_Preview, Me.ToolStrip_Print, Me.ToolStrip_Dialog, Me.ToolStripSeparator5, Me.ToolStripMenuItemCSV, Me.Toolstrip_Highlight, Me.ToolStripSeparator1, Me.ToolStripLogo, Me.PrintPageSizeAndMargins, Me.UserOptionsToolStripMenuItem, Me.ToolStripSeparator4, Me.HelpSystemToolStripMenuItem, Me.Backup_ToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.ShowImageMargin = False
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(240, 242)
        '
        'ToolStrip_Preview
        '
        Me.ToolStrip_Preview.Name = "ToolStrip_Preview"
        Me.ToolStrip_Preview.Size = New System.Drawing.Size(239, 22)
        Me.ToolStrip_Preview.Text = "Preview                               Ctrl + W"
        '
        'ToolStrip_Print
        '
        Me.ToolStrip_Print.Name = "ToolStrip_Print"
        Me.ToolStrip_Print.Size = New System.Drawing.Size(239, 22)
        Me.ToolStrip_Print.Text = "Print                                     Ctrl + P"
        '
        'ToolStrip_Dialog
        '
        Me.ToolStrip_Dialog.Name = "ToolStrip_Dialog"
        Me.ToolStrip_Dialog.Size = New System.Drawing.Size(239, 22)
        Me.ToolStrip_Dialog.Text = "Print dialog                           Ctrl + D"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(236, 6)
        '
        'ToolStripMenuItemCSV
        '
        Me.ToolStripMenuItemCSV.Name = "ToolStripMenuItemCSV"
        Me.ToolStripMenuItemCSV.Size = New System.Drawing.Size(239, 22)
        Me.ToolStripMenuItemCSV.Text = "Excel data file"
        '
        'Toolstrip_Highlight
        '
        Me.Toolstrip_Highlight.Name = "Toolstrip_Highlight"
        Me.Toolstrip_Highlight.Size = New System.Drawing.Size(239, 22)
        Me.Toolstrip_Highlight.Text = "Print highlighter on - click to turn off"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(236, 6)
        '
        'ToolStripLogo
        '
        Me.ToolStripLogo.Name = "ToolStripLogo"
        Me.ToolStripLogo.Size = New System.Drawing.Size(239, 22)
        Me.ToolStripLogo.Text = "Logo control"
        '
        'PrintPageSizeAndMargins
        '
        Me.PrintPageSizeAndMargins.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.PrintPageSizeAndMargins.Name = "PrintPageSizeAndMargins"
        Me.PrintPageSizeAndMargins.Size = New System.Drawing.Size(239, 22)
        Me.PrintPageSizeAndMargins.Text = "Print page size and margins"
        '
        'UserOptionsToolStripMenuItem
        '
        Me.UserOptionsToolStripMenuItem.Name = "UserOptionsToolStripMenuItem"
        Me.UserOptionsToolStripMenuItem.Size = New System.Drawing.Size(239, 22)
        Me.UserOptionsToolStripMenuItem.Text = "Contest settings and defaults"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(236, 6)
        '
        'HelpSystemToolStripMenuItem
        '
        Me.HelpSystemToolStripMenuItem.Name = "HelpSystemToolStripMenuItem"
        Me.HelpSystemToolStripMenuItem.Size = New System.Drawing.Size(239, 22)
        Me.HelpSystemToolStripMenuItem.Text = "Instructions for this form"
        '
        'Backup_ToolStripMenuItem
        '
        Me.Backup_ToolStripMenuItem.Name = "Backup_ToolStripMenuItem"
        Me.Backup_ToolStripMenuItem.Size = New System.Drawing.Size(239, 22)
        Me.Backup_ToolStripMenuItem.Text = "Store a Back-Up copy of this contest file"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.MenuStrip1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UtilitiesToolStripMenuItem, Me.OutputToolStripMenuItem, Me.Menu_Info})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(369, 24)
        Me.MenuStrip1.TabIndex = 538
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'UtilitiesToolStripMenuItem
        '
        Me.UtilitiesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_TitleEdit, Me.Menu_Defaults, Me.Menu_Backup})
        Me.UtilitiesToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UtilitiesToolStripMenuItem.Image = My.Resources.Resources.menu_toolbox1
        Me.UtilitiesToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.UtilitiesToolStripMenuItem.Name = "UtilitiesToolStripMenuItem"
        Me.UtilitiesToolStripMenuItem.Size = New System.Drawing.Size(72, 20)
        Me.UtilitiesToolStripMenuItem.Text = "Toolbox"
        '
        'Menu_TitleEdit
        '
        Me.Menu_TitleEdit.Name = "Menu_TitleEdit"
        Me.Menu_TitleEdit.Size = New System.Drawing.Size(264, 22)
        Me.Menu_TitleEdit.Text = "Output title editing (set in code)"
        '
        'Menu_Defaults
        '
        Me.Menu_Defaults.Image = CType(resources.GetObject("Menu_Defaults.Image"), System.Drawing.Image)
        Me.Menu_Defaults.Name = "Menu_Defaults"
        Me.Menu_Defaults.Size = New System.Drawing.Size(264, 22)
        Me.Menu_Defaults.Text = "Settings and Defaults in this Contest File"
        '
        'Menu_Backup
        '
        Me.Menu_Backup.Image = CType(resources.GetObject("Menu_Backup.Image"), System.Drawing.Image)
        Me.Menu_Backup.Name = "Menu_Backup"
        Me.Menu_Backup.Size = New System.Drawing.Size(264, 22)
        Me.Menu_Backup.Text = "Store a Back-Up copy of this contest file"
        '
        'OutputToolStripMenuItem
        '
        Me.OutputToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_Preview, Me.Menu_Print, Me.Menu_PrintDialog, Me.ToolStripSeparator3, Me.Menu_CSV, Me.Menu_Logo, Me.Menu_Margins, Me.ToolStripSeparator8, Me.Menu_Highlight})
        Me.OutputToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ControlText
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
        'Menu_PrintDialog
        '
        Me.Menu_PrintDialog.Image = CType(resources.GetObject("Menu_PrintDialog.Image"), System.Drawing.Image)
        Me.Menu_PrintDialog.Name = "Menu_PrintDialog"
        Me.Menu_PrintDialog.Size = New System.Drawing.Size(240, 22)
        Me.Menu_PrintDialog.Text = "Print dialog                   Ctrl + D"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(237, 6)
        '
        'Menu_CSV
        '
        Me.Menu_CSV.Image = CType(resources.GetObject("Menu_CSV.Image"), System.Drawing.Image)
        Me.Menu_CSV.Name = "Menu_CSV"
        Me.Menu_CSV.Size = New System.Drawing.Size(240, 22)
        Me.Menu_CSV.Text = "Make an Excel data file"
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
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(237, 6)
        '
        'Menu_Highlight
        '
        Me.Menu_Highlight.Name = "Menu_Highlight"
        Me.Menu_Highlight.Size = New System.Drawing.Size(240, 22)
        Me.Menu_Highlight.Text = "Print highlighter on - click to turn off"
        '
        'Menu_Info
        '
        Me.Menu_Info.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Menu_Info.Image = My.Resources.Resources.menu_help1
        Me.Menu_Info.Name = "Menu_Info"
        Me.Menu_Info.Size = New System.Drawing.Size(57, 20)
        Me.Menu_Info.Text = "Help"
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.HdrStrip_2)
        Me.Panel1.Controls.Add(Me.Rad_ZerosOnly)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Rad_PensOnly)
        Me.Panel1.Controls.Add(Me.Btn_CheckAll)
        Me.Panel1.Controls.Add(Me.Lstv_Seq)
        Me.Panel1.Controls.Add(Me.Btn_UnCheckAll)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Location = New System.Drawing.Point(7, 31)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(355, 331)
        Me.Panel1.TabIndex = 540
        '
        'HdrStrip_2
        '
        Me.HdrStrip_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HdrStrip_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HdrStrip_2.ForeColor = System.Drawing.Color.White
        Me.HdrStrip_2.Location = New System.Drawing.Point(0, 0)
        Me.HdrStrip_2.Name = "HdrStrip_2"
        Me.HdrStrip_2.Size = New System.Drawing.Size(357, 23)
        Me.HdrStrip_2.TabIndex = 548
        Me.HdrStrip_2.Text = "  Select how you want the Report to appear:"
        Me.HdrStrip_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label2.Location = New System.Drawing.Point(12, 35)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(112, 12)
        Me.Label2.TabIndex = 128
        Me.Label2.Text = "Make a Report to include -"
        '
        'Btn_Output
        '
        Me.Btn_Output.ForeColor = System.Drawing.Color.DarkBlue
        Me.Btn_Output.Image = CType(resources.GetObject("Btn_Output.Image"), System.Drawing.Image)
        Me.Btn_Output.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_Output.Location = New System.Drawing.Point(116, 369)
        Me.Btn_Output.Name = "Btn_Output"
        Me.Btn_Output.Size = New System.Drawing.Size(91, 22)
        Me.Btn_Output.TabIndex = 571
        Me.Btn_Output.Text = "     Output ..."
        Me.Btn_Output.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_Output.UseVisualStyleBackColor = True
        '
        'OutputList
        '
        Me.OutputList.AutoSize = False
        Me.OutputList.BackColor = System.Drawing.Color.Honeydew
        Me.OutputList.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OutputList.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Output_Preview, Me.Output_Print, Me.Output_PrintDialog, Me.ToolStripSeparator2, Me.OutputCSV})
        Me.OutputList.Name = "CtxMenuOutput"
        Me.OutputList.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.OutputList.Size = New System.Drawing.Size(155, 98)
        '
        'Output_Preview
        '
        Me.Output_Preview.Image = CType(resources.GetObject("Output_Preview.Image"), System.Drawing.Image)
        Me.Output_Preview.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Output_Preview.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Output_Preview.Name = "Output_Preview"
        Me.Output_Preview.Size = New System.Drawing.Size(179, 22)
        Me.Output_Preview.Text = "Preview          Ctrl-W"
        Me.Output_Preview.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Output_Print
        '
        Me.Output_Print.Image = My.Resources.Resources.btn_printer0
        Me.Output_Print.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Output_Print.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Output_Print.Name = "Output_Print"
        Me.Output_Print.Size = New System.Drawing.Size(179, 22)
        Me.Output_Print.Text = "Print                Ctrl-P"
        '
        'Output_PrintDialog
        '
        Me.Output_PrintDialog.Image = CType(resources.GetObject("Output_PrintDialog.Image"), System.Drawing.Image)
        Me.Output_PrintDialog.Name = "Output_PrintDialog"
        Me.Output_PrintDialog.Size = New System.Drawing.Size(179, 22)
        Me.Output_PrintDialog.Text = "Print dialog      Ctrl + D"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(151, 6)
        '
        'OutputCSV
        '
        Me.OutputCSV.ForeColor = System.Drawing.Color.Purple
        Me.OutputCSV.Image = CType(resources.GetObject("OutputCSV.Image"), System.Drawing.Image)
        Me.OutputCSV.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.OutputCSV.Name = "OutputCSV"
        Me.OutputCSV.Size = New System.Drawing.Size(179, 22)
        Me.OutputCSV.Text = "Excel data file"
        '
        'Timer_OutputBtn
        '
        '
        'Timer_DropList
        '
        '
        'Btn_CloseForm
        '
        Me.Btn_CloseForm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn_CloseForm.Image = CType(resources.GetObject("Btn_CloseForm.Image"), System.Drawing.Image)
        Me.Btn_CloseForm.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_CloseForm.Location = New System.Drawing.Point(7, 368)
        Me.Btn_CloseForm.Name = "Btn_CloseForm"
        Me.Btn_CloseForm.Size = New System.Drawing.Size(102, 23)
        Me.Btn_CloseForm.TabIndex = 572
        Me.Btn_CloseForm.Text = "Close the Form"
        Me.Btn_CloseForm.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Btn_CloseForm.UseVisualStyleBackColor = True
        '
        'Timer_Startup
        '
        '
        'Frm_PenaltiesReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(369, 397)
        Me.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Controls.Add(Me.Btn_CloseForm)
        Me.Controls.Add(Me.Btn_Output)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_PenaltiesReport"
        Me.Text = "   Report of Penalties and Zeros awarded"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.OutputList.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Lstv_Seq As System.Windows.Forms.ListView
    Friend WithEvents Sequences As System.Windows.Forms.ColumnHeader
    Friend WithEvents Level As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Btn_CheckAll As System.Windows.Forms.Button
    Friend WithEvents Btn_UnCheckAll As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStrip_Preview As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip_Print As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents UserOptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintPageSizeAndMargins As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Backup_ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpSystemToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents ToolStripMenuItemCSV As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripLogo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Toolstrip_Highlight As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents UtilitiesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Defaults As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Backup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OutputToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Preview As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Print As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_CSV As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Menu_Logo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Highlight As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Info As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents HdrStrip_2 As System.Windows.Forms.Label
    Friend WithEvents Menu_Margins As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Btn_Output As System.Windows.Forms.Button
    Friend WithEvents OutputList As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Output_Preview As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Output_Print As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents OutputCSV As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer_OutputBtn As System.Windows.Forms.Timer
    Friend WithEvents Menu_PrintDialog As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStrip_Dialog As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Output_PrintDialog As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer_DropList As System.Windows.Forms.Timer
    Friend WithEvents Btn_CloseForm As System.Windows.Forms.Button
    Friend WithEvents Rad_ZerosOnly As System.Windows.Forms.RadioButton
    Friend WithEvents Rad_PensOnly As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Timer_Startup As System.Windows.Forms.Timer
    Friend WithEvents Menu_TitleEdit As System.Windows.Forms.ToolStripMenuItem
End Class
