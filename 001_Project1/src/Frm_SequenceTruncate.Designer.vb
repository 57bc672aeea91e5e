<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_SequenceTruncate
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_SequenceTruncate))
        Me.Lab_SeqName = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Combo_FirstFig = New System.Windows.Forms.ComboBox()
        Me.Combo_LastFig = New System.Windows.Forms.ComboBox()
        Me.Lab_ReadingMarks = New System.Windows.Forms.Label()
        Me.Combo_Pilots = New System.Windows.Forms.ComboBox()
        Me.Lab_NewTotalK = New System.Windows.Forms.Label()
        Me.Lab_PilotsAffected = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Btn_Delete = New System.Windows.Forms.Button()
        Me.Btn_Output = New System.Windows.Forms.Button()
        Me.OutputMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Output_Preview = New System.Windows.Forms.ToolStripMenuItem()
        Me.Output_Print = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.PreviewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripLogo = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_Highlight = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.UserOptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintPageSizeAndMarginsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.Backup_ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpSystemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.UtilitiesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_DelFigs = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_Defaults = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Margins = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Backup = New System.Windows.Forms.ToolStripMenuItem()
        Me.OutputToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Preview = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Print = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Logo = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_Highlight = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Info = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.HdrStrip_1 = New System.Windows.Forms.Label()
        Me.OutputMenu.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Lab_SeqName
        '
        Me.Lab_SeqName.AutoSize = True
        Me.Lab_SeqName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_SeqName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_SeqName.Location = New System.Drawing.Point(7, 30)
        Me.Lab_SeqName.Name = "Lab_SeqName"
        Me.Lab_SeqName.Size = New System.Drawing.Size(85, 13)
        Me.Lab_SeqName.TabIndex = 1
        Me.Lab_SeqName.Text = "Sequence name"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(168, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(8, 53)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(97, 12)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "Delete all figures from:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(7, 67)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(119, 13)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "First figure to Last figure"
        '
        'Combo_FirstFig
        '
        Me.Combo_FirstFig.BackColor = System.Drawing.Color.Honeydew
        Me.Combo_FirstFig.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_FirstFig.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Combo_FirstFig.FormattingEnabled = True
        Me.Combo_FirstFig.Location = New System.Drawing.Point(10, 84)
        Me.Combo_FirstFig.MaxDropDownItems = 20
        Me.Combo_FirstFig.Name = "Combo_FirstFig"
        Me.Combo_FirstFig.Size = New System.Drawing.Size(46, 21)
        Me.Combo_FirstFig.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.Combo_FirstFig, "Set the FIRST figure to delete ""from"" ...")
        '
        'Combo_LastFig
        '
        Me.Combo_LastFig.BackColor = System.Drawing.Color.Honeydew
        Me.Combo_LastFig.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_LastFig.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Combo_LastFig.FormattingEnabled = True
        Me.Combo_LastFig.Location = New System.Drawing.Point(72, 84)
        Me.Combo_LastFig.MaxDropDownItems = 20
        Me.Combo_LastFig.Name = "Combo_LastFig"
        Me.Combo_LastFig.Size = New System.Drawing.Size(46, 21)
        Me.Combo_LastFig.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.Combo_LastFig, "Set the LAST firgure to delete ""to""")
        '
        'Lab_ReadingMarks
        '
        Me.Lab_ReadingMarks.BackColor = System.Drawing.Color.Red
        Me.Lab_ReadingMarks.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lab_ReadingMarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_ReadingMarks.ForeColor = System.Drawing.Color.White
        Me.Lab_ReadingMarks.Location = New System.Drawing.Point(197, 112)
        Me.Lab_ReadingMarks.Name = "Lab_ReadingMarks"
        Me.Lab_ReadingMarks.Size = New System.Drawing.Size(81, 42)
        Me.Lab_ReadingMarks.TabIndex = 1
        Me.Lab_ReadingMarks.Text = "Reading" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Pilots marks"
        Me.Lab_ReadingMarks.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Combo_Pilots
        '
        Me.Combo_Pilots.BackColor = System.Drawing.Color.Honeydew
        Me.Combo_Pilots.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_Pilots.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Combo_Pilots.FormattingEnabled = True
        Me.Combo_Pilots.Location = New System.Drawing.Point(10, 133)
        Me.Combo_Pilots.MaxDropDownItems = 12
        Me.Combo_Pilots.Name = "Combo_Pilots"
        Me.Combo_Pilots.Size = New System.Drawing.Size(161, 21)
        Me.Combo_Pilots.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.Combo_Pilots, "These Pilots already have marks entered for this sequence")
        '
        'Lab_NewTotalK
        '
        Me.Lab_NewTotalK.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_NewTotalK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_NewTotalK.Location = New System.Drawing.Point(228, 78)
        Me.Lab_NewTotalK.Name = "Lab_NewTotalK"
        Me.Lab_NewTotalK.Size = New System.Drawing.Size(55, 25)
        Me.Lab_NewTotalK.TabIndex = 1
        Me.Lab_NewTotalK.Text = "999"
        Me.Lab_NewTotalK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lab_PilotsAffected
        '
        Me.Lab_PilotsAffected.AutoSize = True
        Me.Lab_PilotsAffected.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_PilotsAffected.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_PilotsAffected.Location = New System.Drawing.Point(11, 116)
        Me.Lab_PilotsAffected.Name = "Lab_PilotsAffected"
        Me.Lab_PilotsAffected.Size = New System.Drawing.Size(110, 13)
        Me.Lab_PilotsAffected.TabIndex = 1
        Me.Lab_PilotsAffected.Text = "99 Pilots are affected:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(166, 65)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(115, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "New total sequence K:"
        '
        'Btn_Delete
        '
        Me.Btn_Delete.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_Delete.ForeColor = System.Drawing.Color.DarkBlue
        Me.Btn_Delete.Image = CType(resources.GetObject("Btn_Delete.Image"), System.Drawing.Image)
        Me.Btn_Delete.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_Delete.Location = New System.Drawing.Point(8, 206)
        Me.Btn_Delete.Name = "Btn_Delete"
        Me.Btn_Delete.Size = New System.Drawing.Size(147, 23)
        Me.Btn_Delete.TabIndex = 0
        Me.Btn_Delete.Text = "Delete these figures now"
        Me.Btn_Delete.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Btn_Delete, "Clicking this button will DELETE all figures in the set range" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "and adjust any Pilots marks that have alre" &
        "ady been entered")
        Me.Btn_Delete.UseVisualStyleBackColor = True
        '
        'Btn_Output
        '
        Me.Btn_Output.Image = CType(resources.GetObject("Btn_Output.Image"), System.Drawing.Image)
        Me.Btn_Output.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_Output.Location = New System.Drawing.Point(236, 206)
        Me.Btn_Output.Name = "Btn_Output"
        Me.Btn_Output.Size = New System.Drawing.Size(60, 23)
        Me.Btn_Output.TabIndex = 215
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
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PreviewToolStripMenuItem, Me.PrintToolStripMenuItem, Me.ToolStripLogo, Me.ToolStrip_Highlight, Me.ToolStripSeparator3, Me.UserOptionsToolStripMenuItem, Me.PrintPageSizeAndMarginsToolStripMenuItem, Me.ToolStripSeparator4, Me.Backup_ToolStripMenuItem, Me.HelpSystemToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.ShowImageMargin = False
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(240, 192)
        '
        'PreviewToolStripMenuItem
        '
        Me.PreviewToolStripMenuItem.Name = "PreviewToolStripMenuItem"
        Me.PreviewToolStripMenuItem.Size = New System.Drawing.Size(239, 22)
        Me.PreviewToolStripMenuItem.Text = "Preview"
        '
        'PrintToolStripMenuItem
        '
        Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
        Me.PrintToolStripMenuItem.Size = New System.Drawing.Size(239, 22)
        Me.PrintToolStripMenuItem.Text = "Print"
        '
        'ToolStripLogo
        '
        Me.ToolStripLogo.Name = "ToolStripLogo"
        Me.ToolStripLogo.Size = New System.Drawing.Size(239, 22)
        Me.ToolStripLogo.Text = "Logo control"
        '
        'ToolStrip_Highlight
        '
        Me.ToolStrip_Highlight.Name = "ToolStrip_Highlight"
        Me.ToolStrip_Highlight.Size = New System.Drawing.Size(239, 22)
        Me.ToolStrip_Highlight.Text = "Print highlighter on - click to turn off"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(236, 6)
        '
        'UserOptionsToolStripMenuItem
        '
        Me.UserOptionsToolStripMenuItem.Name = "UserOptionsToolStripMenuItem"
        Me.UserOptionsToolStripMenuItem.Size = New System.Drawing.Size(239, 22)
        Me.UserOptionsToolStripMenuItem.Text = "Contest settings and defaults"
        '
        'PrintPageSizeAndMarginsToolStripMenuItem
        '
        Me.PrintPageSizeAndMarginsToolStripMenuItem.Name = "PrintPageSizeAndMarginsToolStripMenuItem"
        Me.PrintPageSizeAndMarginsToolStripMenuItem.Size = New System.Drawing.Size(239, 22)
        Me.PrintPageSizeAndMarginsToolStripMenuItem.Text = "Print page size and margins"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(236, 6)
        '
        'Backup_ToolStripMenuItem
        '
        Me.Backup_ToolStripMenuItem.Name = "Backup_ToolStripMenuItem"
        Me.Backup_ToolStripMenuItem.Size = New System.Drawing.Size(239, 22)
        Me.Backup_ToolStripMenuItem.Text = "Store a Back-Up copy of this contest file"
        '
        'HelpSystemToolStripMenuItem
        '
        Me.HelpSystemToolStripMenuItem.Name = "HelpSystemToolStripMenuItem"
        Me.HelpSystemToolStripMenuItem.Size = New System.Drawing.Size(239, 22)
        Me.HelpSystemToolStripMenuItem.Text = "Instructions for this form"
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.MenuStrip1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UtilitiesToolStripMenuItem, Me.OutputToolStripMenuItem, Me.Menu_Info})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(305, 24)
        Me.MenuStrip1.TabIndex = 534
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'UtilitiesToolStripMenuItem
        '
        Me.UtilitiesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_DelFigs, Me.ToolStripSeparator1, Me.Menu_Defaults, Me.Menu_Margins, Me.Menu_Backup})
        Me.UtilitiesToolStripMenuItem.Image = My.Resources.Resources.menu_toolbox1
        Me.UtilitiesToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.UtilitiesToolStripMenuItem.Name = "UtilitiesToolStripMenuItem"
        Me.UtilitiesToolStripMenuItem.Size = New System.Drawing.Size(72, 20)
        Me.UtilitiesToolStripMenuItem.Text = "Toolbox"
        '
        'Menu_DelFigs
        '
        Me.Menu_DelFigs.Image = CType(resources.GetObject("Menu_DelFigs.Image"), System.Drawing.Image)
        Me.Menu_DelFigs.Name = "Menu_DelFigs"
        Me.Menu_DelFigs.Size = New System.Drawing.Size(264, 22)
        Me.Menu_DelFigs.Text = "Delete these figures now"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(261, 6)
        '
        'Menu_Defaults
        '
        Me.Menu_Defaults.Image = CType(resources.GetObject("Menu_Defaults.Image"), System.Drawing.Image)
        Me.Menu_Defaults.Name = "Menu_Defaults"
        Me.Menu_Defaults.Size = New System.Drawing.Size(264, 22)
        Me.Menu_Defaults.Text = "Settings and Defaults in this Contest file"
        '
        'Menu_Margins
        '
        Me.Menu_Margins.Image = CType(resources.GetObject("Menu_Margins.Image"), System.Drawing.Image)
        Me.Menu_Margins.Name = "Menu_Margins"
        Me.Menu_Margins.Size = New System.Drawing.Size(264, 22)
        Me.Menu_Margins.Text = "Print page size and margins"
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
        Me.OutputToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_Preview, Me.Menu_Print, Me.Menu_Logo, Me.ToolStripSeparator5, Me.Menu_Highlight})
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
        Me.Menu_Preview.Text = "Preview               Ctrl + W"
        '
        'Menu_Print
        '
        Me.Menu_Print.Image = CType(resources.GetObject("Menu_Print.Image"), System.Drawing.Image)
        Me.Menu_Print.Name = "Menu_Print"
        Me.Menu_Print.Size = New System.Drawing.Size(240, 22)
        Me.Menu_Print.Text = "Print                     Ctrl + P"
        '
        'Menu_Logo
        '
        Me.Menu_Logo.Image = CType(resources.GetObject("Menu_Logo.Image"), System.Drawing.Image)
        Me.Menu_Logo.Name = "Menu_Logo"
        Me.Menu_Logo.Size = New System.Drawing.Size(240, 22)
        Me.Menu_Logo.Text = "Logo control"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(237, 6)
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
        Me.Menu_Info.Name = "Menu_Info"
        Me.Menu_Info.Size = New System.Drawing.Size(57, 20)
        Me.Menu_Info.Text = "Help"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Lab_ReadingMarks)
        Me.Panel1.Controls.Add(Me.HdrStrip_1)
        Me.Panel1.Controls.Add(Me.Combo_Pilots)
        Me.Panel1.Controls.Add(Me.Lab_SeqName)
        Me.Panel1.Controls.Add(Me.Combo_LastFig)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Combo_FirstFig)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Lab_NewTotalK)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Lab_PilotsAffected)
        Me.Panel1.Location = New System.Drawing.Point(8, 34)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(288, 166)
        Me.Panel1.TabIndex = 535
        '
        'HdrStrip_1
        '
        Me.HdrStrip_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HdrStrip_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HdrStrip_1.ForeColor = System.Drawing.Color.White
        Me.HdrStrip_1.Location = New System.Drawing.Point(0, 0)
        Me.HdrStrip_1.Name = "HdrStrip_1"
        Me.HdrStrip_1.Size = New System.Drawing.Size(288, 23)
        Me.HdrStrip_1.TabIndex = 546
        Me.HdrStrip_1.Text = "  Specify the figures: "
        Me.HdrStrip_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Frm_SequenceTruncate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(305, 237)
        Me.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.Btn_Output)
        Me.Controls.Add(Me.Btn_Delete)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_SequenceTruncate"
        Me.Text = "  Delete some figures from the Sequence"
        Me.OutputMenu.ResumeLayout(False)
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Lab_SeqName As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Combo_FirstFig As System.Windows.Forms.ComboBox
    Friend WithEvents Combo_LastFig As System.Windows.Forms.ComboBox
    Friend WithEvents Lab_PilotsAffected As System.Windows.Forms.Label
    Friend WithEvents Btn_Delete As System.Windows.Forms.Button
    Friend WithEvents Combo_Pilots As System.Windows.Forms.ComboBox
    Friend WithEvents Btn_Output As System.Windows.Forms.Button
    Friend WithEvents OutputMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Output_Preview As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Output_Print As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents PreviewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents UserOptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Backup_ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpSystemToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents Lab_ReadingMarks As System.Windows.Forms.Label
    Friend WithEvents Lab_NewTotalK As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents OutputToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Preview As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Print As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Menu_Logo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Highlight As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UtilitiesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_DelFigs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Menu_Defaults As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Margins As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Info As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip_Highlight As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Menu_Backup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripLogo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintPageSizeAndMarginsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents HdrStrip_1 As System.Windows.Forms.Label
End Class
