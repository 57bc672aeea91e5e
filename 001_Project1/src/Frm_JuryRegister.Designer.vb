Partial Class Frm_JuryRegister
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_JuryRegister))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.UtilitiesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Import = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_ContestOfficers = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Photo = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_TitleEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Defaults = New System.Windows.Forms.ToolStripMenuItem()
        Me.OutputToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Preview = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Print = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_PrintDialog = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_Logo = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Margins = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_Flags = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_FAIflags = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Highlight = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Info = New System.Windows.Forms.ToolStripMenuItem()
        Me.Btn_Output = New System.Windows.Forms.Button()
        Me.Btn_CloseForm = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Lab_LongText = New System.Windows.Forms.Label()
        Me.HdrStrip_01 = New System.Windows.Forms.Label()
        Me.Pan_08 = New System.Windows.Forms.Panel()
        Me.Pan_07 = New System.Windows.Forms.Panel()
        Me.Pan_06 = New System.Windows.Forms.Panel()
        Me.Pan_05 = New System.Windows.Forms.Panel()
        Me.Pan_04 = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Pan_03 = New System.Windows.Forms.Panel()
        Me.Pan_02 = New System.Windows.Forms.Panel()
        Me.Pan_01 = New System.Windows.Forms.Panel()
        Me.Chk_FAIflag = New System.Windows.Forms.CheckBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Lab_CJ = New System.Windows.Forms.Label()
        Me.Lab_FD = New System.Windows.Forms.Label()
        Me.Lab_SD = New System.Windows.Forms.Label()
        Me.Lab_CJnat = New System.Windows.Forms.Label()
        Me.Lab_FDnat = New System.Windows.Forms.Label()
        Me.Lab_SDnat = New System.Windows.Forms.Label()
        Me.Lab_CDnat = New System.Windows.Forms.Label()
        Me.Lab_CD = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Combo_J4nat = New System.Windows.Forms.ComboBox()
        Me.Combo_J3nat = New System.Windows.Forms.ComboBox()
        Me.Combo_J2nat = New System.Windows.Forms.ComboBox()
        Me.Txt_Jury1last = New System.Windows.Forms.TextBox()
        Me.Txt_Jury1first = New System.Windows.Forms.TextBox()
        Me.Combo_J1nat = New System.Windows.Forms.ComboBox()
        Me.Txt_Jury2last = New System.Windows.Forms.TextBox()
        Me.Txt_Jury2first = New System.Windows.Forms.TextBox()
        Me.Txt_Jury3last = New System.Windows.Forms.TextBox()
        Me.Txt_Jury3first = New System.Windows.Forms.TextBox()
        Me.Txt_Jury4last = New System.Windows.Forms.TextBox()
        Me.Txt_Jury4first = New System.Windows.Forms.TextBox()
        Me.Btn_LinkPhoto = New System.Windows.Forms.Button()
        Me.Timer_DropList = New System.Windows.Forms.Timer(Me.components)
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStrip_Preview = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_Print = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_PrintDialog = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLogo = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintPageSizeAndMargins = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStrip_Flags = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_FAIflags = New System.Windows.Forms.ToolStripMenuItem()
        Me.Toolstrip_Highlight = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Ctx_ContestOfficers = New System.Windows.Forms.ToolStripMenuItem()
        Me.Ctx_PhotoManager = New System.Windows.Forms.ToolStripMenuItem()
        Me.UserOptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpSystemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OutputList = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.OutputPreview = New System.Windows.Forms.ToolStripMenuItem()
        Me.OutputPrint = New System.Windows.Forms.ToolStripMenuItem()
        Me.OutputList_PrintDialog = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.MenuStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.OutputList.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.MenuStrip1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UtilitiesToolStripMenuItem, Me.OutputToolStripMenuItem, Me.Menu_Info})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(363, 28)
        Me.MenuStrip1.TabIndex = 125
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'UtilitiesToolStripMenuItem
        '
        Me.UtilitiesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_Import, Me.Menu_ContestOfficers, Me.Menu_Photo, Me.ToolStripSeparator2, Me.Menu_TitleEdit, Me.Menu_Defaults})
        Me.UtilitiesToolStripMenuItem.Image = My.Resources.Resources.menu_toolbox1
        Me.UtilitiesToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.UtilitiesToolStripMenuItem.Name = "UtilitiesToolStripMenuItem"
        Me.UtilitiesToolStripMenuItem.Size = New System.Drawing.Size(72, 24)
        Me.UtilitiesToolStripMenuItem.Text = "Toolbox"
        '
        'Menu_Import
        '
        Me.Menu_Import.Image = CType(resources.GetObject("Menu_Import.Image"), System.Drawing.Image)
        Me.Menu_Import.Name = "Menu_Import"
        Me.Menu_Import.Size = New System.Drawing.Size(270, 22)
        Me.Menu_Import.Text = "Import Jury Members and Contest Officers"
        Me.Menu_Import.ToolTipText = "Open another DRARATIA contest file and Import" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Jury Members and Contest Officials details"
        '
        'Menu_ContestOfficers
        '
        Me.Menu_ContestOfficers.Image = CType(resources.GetObject("Menu_ContestOfficers.Image"), System.Drawing.Image)
        Me.Menu_ContestOfficers.Name = "Menu_ContestOfficers"
        Me.Menu_ContestOfficers.Size = New System.Drawing.Size(270, 22)
        Me.Menu_ContestOfficers.Text = "Open the Contest Officers form"
        '
        'Menu_Photo
        '
        Me.Menu_Photo.Image = CType(resources.GetObject("Menu_Photo.Image"), System.Drawing.Image)
        Me.Menu_Photo.Name = "Menu_Photo"
        Me.Menu_Photo.Size = New System.Drawing.Size(270, 22)
        Me.Menu_Photo.Text = "Open the Photo Manager"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(267, 6)
        '
        'Menu_TitleEdit
        '
        Me.Menu_TitleEdit.Name = "Menu_TitleEdit"
        Me.Menu_TitleEdit.Size = New System.Drawing.Size(270, 22)
        Me.Menu_TitleEdit.Text = "Output title editing (set in code)"
        '
        'Menu_Defaults
        '
        Me.Menu_Defaults.Image = CType(resources.GetObject("Menu_Defaults.Image"), System.Drawing.Image)
        Me.Menu_Defaults.Name = "Menu_Defaults"
        Me.Menu_Defaults.Size = New System.Drawing.Size(270, 22)
        Me.Menu_Defaults.Text = "Settings and Defauilts in this Contest File"
        '
        'OutputToolStripMenuItem
        '
        Me.OutputToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_Preview, Me.Menu_Print, Me.Menu_PrintDialog, Me.ToolStripSeparator6, Me.Menu_Logo, Me.Menu_Margins, Me.ToolStripSeparator5, Me.Menu_Flags, Me.Menu_FAIflags, Me.Menu_Highlight})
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
        Me.Menu_Preview.Size = New System.Drawing.Size(255, 22)
        Me.Menu_Preview.Text = "Preview                               Ctrl + W"
        '
        'Menu_Print
        '
        Me.Menu_Print.Image = CType(resources.GetObject("Menu_Print.Image"), System.Drawing.Image)
        Me.Menu_Print.Name = "Menu_Print"
        Me.Menu_Print.Size = New System.Drawing.Size(255, 22)
        Me.Menu_Print.Text = "Print                                     Ctrl + P"
        '
        'Menu_PrintDialog
        '
        Me.Menu_PrintDialog.Image = CType(resources.GetObject("Menu_PrintDialog.Image"), System.Drawing.Image)
        Me.Menu_PrintDialog.Name = "Menu_PrintDialog"
        Me.Menu_PrintDialog.Size = New System.Drawing.Size(255, 22)
        Me.Menu_PrintDialog.Text = "Print dialog                           Ctrl + D"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(252, 6)
        '
        'Menu_Logo
        '
        Me.Menu_Logo.Image = CType(resources.GetObject("Menu_Logo.Image"), System.Drawing.Image)
        Me.Menu_Logo.Name = "Menu_Logo"
        Me.Menu_Logo.Size = New System.Drawing.Size(255, 22)
        Me.Menu_Logo.Text = "Logo control"
        '
        'Menu_Margins
        '
        Me.Menu_Margins.Image = CType(resources.GetObject("Menu_Margins.Image"), System.Drawing.Image)
        Me.Menu_Margins.Name = "Menu_Margins"
        Me.Menu_Margins.Size = New System.Drawing.Size(255, 22)
        Me.Menu_Margins.Text = "Print page size and margins"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(252, 6)
        '
        'Menu_Flags
        '
        Me.Menu_Flags.Name = "Menu_Flags"
        Me.Menu_Flags.Size = New System.Drawing.Size(255, 22)
        Me.Menu_Flags.Text = "National flags on - click to turn off"
        '
        'Menu_FAIflags
        '
        Me.Menu_FAIflags.Name = "Menu_FAIflags"
        Me.Menu_FAIflags.Size = New System.Drawing.Size(255, 22)
        Me.Menu_FAIflags.Text = "Officials get FAI flag - click to turn OFF"
        '
        'Menu_Highlight
        '
        Me.Menu_Highlight.Name = "Menu_Highlight"
        Me.Menu_Highlight.Size = New System.Drawing.Size(255, 22)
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
        'Btn_Output
        '
        Me.Btn_Output.ForeColor = System.Drawing.Color.DarkBlue
        Me.Btn_Output.Image = CType(resources.GetObject("Btn_Output.Image"), System.Drawing.Image)
        Me.Btn_Output.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_Output.Location = New System.Drawing.Point(116, 454)
        Me.Btn_Output.Name = "Btn_Output"
        Me.Btn_Output.Size = New System.Drawing.Size(91, 23)
        Me.Btn_Output.TabIndex = 581
        Me.Btn_Output.Text = "     Output ..."
        Me.Btn_Output.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_Output.UseVisualStyleBackColor = True
        '
        'Btn_CloseForm
        '
        Me.Btn_CloseForm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn_CloseForm.Image = CType(resources.GetObject("Btn_CloseForm.Image"), System.Drawing.Image)
        Me.Btn_CloseForm.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_CloseForm.Location = New System.Drawing.Point(8, 454)
        Me.Btn_CloseForm.Name = "Btn_CloseForm"
        Me.Btn_CloseForm.Size = New System.Drawing.Size(104, 23)
        Me.Btn_CloseForm.TabIndex = 21
        Me.Btn_CloseForm.Text = "Close the Form"
        Me.Btn_CloseForm.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Btn_CloseForm.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.Lab_LongText)
        Me.Panel1.Controls.Add(Me.HdrStrip_01)
        Me.Panel1.Controls.Add(Me.Pan_08)
        Me.Panel1.Controls.Add(Me.Pan_07)
        Me.Panel1.Controls.Add(Me.Pan_06)
        Me.Panel1.Controls.Add(Me.Pan_05)
        Me.Panel1.Controls.Add(Me.Pan_04)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Pan_03)
        Me.Panel1.Controls.Add(Me.Pan_02)
        Me.Panel1.Controls.Add(Me.Pan_01)
        Me.Panel1.Controls.Add(Me.Chk_FAIflag)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Lab_CJ)
        Me.Panel1.Controls.Add(Me.Lab_FD)
        Me.Panel1.Controls.Add(Me.Lab_SD)
        Me.Panel1.Controls.Add(Me.Lab_CJnat)
        Me.Panel1.Controls.Add(Me.Lab_FDnat)
        Me.Panel1.Controls.Add(Me.Lab_SDnat)
        Me.Panel1.Controls.Add(Me.Lab_CDnat)
        Me.Panel1.Controls.Add(Me.Lab_CD)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.Label44)
        Me.Panel1.Controls.Add(Me.Label25)
        Me.Panel1.Controls.Add(Me.Label23)
        Me.Panel1.Controls.Add(Me.Label24)
        Me.Panel1.Controls.Add(Me.Label22)
        Me.Panel1.Controls.Add(Me.Label21)
        Me.Panel1.Controls.Add(Me.Label20)
        Me.Panel1.Controls.Add(Me.Label19)
        Me.Panel1.Controls.Add(Me.Label18)
        Me.Panel1.Controls.Add(Me.Label43)
        Me.Panel1.Controls.Add(Me.Combo_J4nat)
        Me.Panel1.Controls.Add(Me.Combo_J3nat)
        Me.Panel1.Controls.Add(Me.Combo_J2nat)
        Me.Panel1.Controls.Add(Me.Txt_Jury1last)
        Me.Panel1.Controls.Add(Me.Txt_Jury1first)
        Me.Panel1.Controls.Add(Me.Combo_J1nat)
        Me.Panel1.Controls.Add(Me.Txt_Jury2last)
        Me.Panel1.Controls.Add(Me.Txt_Jury2first)
        Me.Panel1.Controls.Add(Me.Txt_Jury3last)
        Me.Panel1.Controls.Add(Me.Txt_Jury3first)
        Me.Panel1.Controls.Add(Me.Txt_Jury4last)
        Me.Panel1.Controls.Add(Me.Txt_Jury4first)
        Me.Panel1.Location = New System.Drawing.Point(8, 32)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(346, 416)
        Me.Panel1.TabIndex = 579
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.DarkGray
        Me.Panel2.Location = New System.Drawing.Point(38, 275)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(270, 1)
        Me.Panel2.TabIndex = 593
        '
        'Lab_LongText
        '
        Me.Lab_LongText.AutoSize = True
        Me.Lab_LongText.BackColor = System.Drawing.Color.Transparent
        Me.Lab_LongText.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lab_LongText.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_LongText.ForeColor = System.Drawing.Color.DarkRed
        Me.Lab_LongText.Location = New System.Drawing.Point(261, 91)
        Me.Lab_LongText.Name = "Lab_LongText"
        Me.Lab_LongText.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lab_LongText.Size = New System.Drawing.Size(42, 12)
        Me.Lab_LongText.TabIndex = 591
        Me.Lab_LongText.Text = "Too long!"
        '
        'HdrStrip_01
        '
        Me.HdrStrip_01.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HdrStrip_01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HdrStrip_01.ForeColor = System.Drawing.Color.White
        Me.HdrStrip_01.Location = New System.Drawing.Point(0, 0)
        Me.HdrStrip_01.Name = "HdrStrip_01"
        Me.HdrStrip_01.Size = New System.Drawing.Size(345, 23)
        Me.HdrStrip_01.TabIndex = 547
        Me.HdrStrip_01.Text = "    Principal Officials in this contest:"
        Me.HdrStrip_01.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Pan_08
        '
        Me.Pan_08.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Pan_08.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Pan_08.Location = New System.Drawing.Point(315, 361)
        Me.Pan_08.Name = "Pan_08"
        Me.Pan_08.Size = New System.Drawing.Size(16, 16)
        Me.Pan_08.TabIndex = 112
        '
        'Pan_07
        '
        Me.Pan_07.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Pan_07.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Pan_07.Location = New System.Drawing.Point(315, 343)
        Me.Pan_07.Name = "Pan_07"
        Me.Pan_07.Size = New System.Drawing.Size(16, 16)
        Me.Pan_07.TabIndex = 112
        '
        'Pan_06
        '
        Me.Pan_06.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Pan_06.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Pan_06.Location = New System.Drawing.Point(315, 325)
        Me.Pan_06.Name = "Pan_06"
        Me.Pan_06.Size = New System.Drawing.Size(16, 16)
        Me.Pan_06.TabIndex = 112
        '
        'Pan_05
        '
        Me.Pan_05.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Pan_05.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Pan_05.Location = New System.Drawing.Point(315, 307)
        Me.Pan_05.Name = "Pan_05"
        Me.Pan_05.Size = New System.Drawing.Size(16, 16)
        Me.Pan_05.TabIndex = 112
        '
        'Pan_04
        '
        Me.Pan_04.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Pan_04.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Pan_04.Location = New System.Drawing.Point(315, 214)
        Me.Pan_04.Name = "Pan_04"
        Me.Pan_04.Size = New System.Drawing.Size(16, 16)
        Me.Pan_04.TabIndex = 112
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(11, 33)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(105, 13)
        Me.Label10.TabIndex = 1
        Me.Label10.Text = "International Jury"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(10, 289)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(102, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Contest Officers:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(10, 68)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(76, 13)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Jury President:"
        '
        'Pan_03
        '
        Me.Pan_03.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Pan_03.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Pan_03.Location = New System.Drawing.Point(315, 165)
        Me.Pan_03.Name = "Pan_03"
        Me.Pan_03.Size = New System.Drawing.Size(16, 16)
        Me.Pan_03.TabIndex = 112
        '
        'Pan_02
        '
        Me.Pan_02.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Pan_02.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Pan_02.Location = New System.Drawing.Point(315, 116)
        Me.Pan_02.Name = "Pan_02"
        Me.Pan_02.Size = New System.Drawing.Size(16, 16)
        Me.Pan_02.TabIndex = 112
        '
        'Pan_01
        '
        Me.Pan_01.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Pan_01.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Pan_01.Location = New System.Drawing.Point(315, 67)
        Me.Pan_01.Name = "Pan_01"
        Me.Pan_01.Size = New System.Drawing.Size(16, 16)
        Me.Pan_01.TabIndex = 112
        '
        'Chk_FAIflag
        '
        Me.Chk_FAIflag.AutoSize = True
        Me.Chk_FAIflag.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_FAIflag.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Chk_FAIflag.Location = New System.Drawing.Point(14, 388)
        Me.Chk_FAIflag.Name = "Chk_FAIflag"
        Me.Chk_FAIflag.Size = New System.Drawing.Size(281, 17)
        Me.Chk_FAIflag.TabIndex = 577
        Me.Chk_FAIflag.Text = "This is a CIVA event - show the FAI flag for all Officials"
        Me.Chk_FAIflag.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(10, 117)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(79, 13)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Jury Member 2:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(10, 166)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(79, 13)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "Jury Member 3:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(11, 364)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(66, 13)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "Chief Judge:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(10, 346)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(75, 13)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Flight Director:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(10, 328)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(86, 13)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Scoring Director:"
        '
        'Lab_CJ
        '
        Me.Lab_CJ.AutoSize = True
        Me.Lab_CJ.BackColor = System.Drawing.Color.Transparent
        Me.Lab_CJ.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lab_CJ.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_CJ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_CJ.Location = New System.Drawing.Point(96, 364)
        Me.Lab_CJ.Name = "Lab_CJ"
        Me.Lab_CJ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lab_CJ.Size = New System.Drawing.Size(87, 13)
        Me.Lab_CJ.TabIndex = 8
        Me.Lab_CJ.Text = "CJ name from file"
        '
        'Lab_FD
        '
        Me.Lab_FD.AutoSize = True
        Me.Lab_FD.BackColor = System.Drawing.Color.Transparent
        Me.Lab_FD.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lab_FD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_FD.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_FD.Location = New System.Drawing.Point(96, 346)
        Me.Lab_FD.Name = "Lab_FD"
        Me.Lab_FD.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lab_FD.Size = New System.Drawing.Size(89, 13)
        Me.Lab_FD.TabIndex = 8
        Me.Lab_FD.Text = "FD name from file"
        '
        'Lab_SD
        '
        Me.Lab_SD.AutoSize = True
        Me.Lab_SD.BackColor = System.Drawing.Color.Transparent
        Me.Lab_SD.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lab_SD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_SD.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_SD.Location = New System.Drawing.Point(96, 328)
        Me.Lab_SD.Name = "Lab_SD"
        Me.Lab_SD.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lab_SD.Size = New System.Drawing.Size(90, 13)
        Me.Lab_SD.TabIndex = 8
        Me.Lab_SD.Text = "SD name from file"
        '
        'Lab_CJnat
        '
        Me.Lab_CJnat.AutoSize = True
        Me.Lab_CJnat.BackColor = System.Drawing.Color.Transparent
        Me.Lab_CJnat.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lab_CJnat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_CJnat.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_CJnat.Location = New System.Drawing.Point(274, 364)
        Me.Lab_CJnat.Name = "Lab_CJnat"
        Me.Lab_CJnat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lab_CJnat.Size = New System.Drawing.Size(29, 13)
        Me.Lab_CJnat.TabIndex = 8
        Me.Lab_CJnat.Text = "NAT"
        '
        'Lab_FDnat
        '
        Me.Lab_FDnat.AutoSize = True
        Me.Lab_FDnat.BackColor = System.Drawing.Color.Transparent
        Me.Lab_FDnat.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lab_FDnat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_FDnat.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_FDnat.Location = New System.Drawing.Point(274, 346)
        Me.Lab_FDnat.Name = "Lab_FDnat"
        Me.Lab_FDnat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lab_FDnat.Size = New System.Drawing.Size(29, 13)
        Me.Lab_FDnat.TabIndex = 8
        Me.Lab_FDnat.Text = "NAT"
        '
        'Lab_SDnat
        '
        Me.Lab_SDnat.AutoSize = True
        Me.Lab_SDnat.BackColor = System.Drawing.Color.Transparent
        Me.Lab_SDnat.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lab_SDnat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_SDnat.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_SDnat.Location = New System.Drawing.Point(274, 328)
        Me.Lab_SDnat.Name = "Lab_SDnat"
        Me.Lab_SDnat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lab_SDnat.Size = New System.Drawing.Size(29, 13)
        Me.Lab_SDnat.TabIndex = 8
        Me.Lab_SDnat.Text = "NAT"
        '
        'Lab_CDnat
        '
        Me.Lab_CDnat.AutoSize = True
        Me.Lab_CDnat.BackColor = System.Drawing.Color.Transparent
        Me.Lab_CDnat.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lab_CDnat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_CDnat.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_CDnat.Location = New System.Drawing.Point(274, 310)
        Me.Lab_CDnat.Name = "Lab_CDnat"
        Me.Lab_CDnat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lab_CDnat.Size = New System.Drawing.Size(29, 13)
        Me.Lab_CDnat.TabIndex = 8
        Me.Lab_CDnat.Text = "NAT"
        '
        'Lab_CD
        '
        Me.Lab_CD.AutoSize = True
        Me.Lab_CD.BackColor = System.Drawing.Color.Transparent
        Me.Lab_CD.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lab_CD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_CD.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_CD.Location = New System.Drawing.Point(96, 310)
        Me.Lab_CD.Name = "Lab_CD"
        Me.Lab_CD.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lab_CD.Size = New System.Drawing.Size(90, 13)
        Me.Lab_CD.TabIndex = 8
        Me.Lab_CD.Text = "CD name from file"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(10, 310)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(86, 13)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Contest Director:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(10, 215)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(79, 13)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "Jury Member 4:"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.BackColor = System.Drawing.Color.Transparent
        Me.Label44.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(168, Byte), Integer))
        Me.Label44.Location = New System.Drawing.Point(261, 49)
        Me.Label44.Name = "Label44"
        Me.Label44.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label44.Size = New System.Drawing.Size(32, 12)
        Me.Label44.TabIndex = 48
        Me.Label44.Text = "Nation"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(168, Byte), Integer))
        Me.Label25.Location = New System.Drawing.Point(88, 237)
        Me.Label25.Name = "Label25"
        Me.Label25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label25.Size = New System.Drawing.Size(23, 12)
        Me.Label25.TabIndex = 48
        Me.Label25.Text = "Last"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(168, Byte), Integer))
        Me.Label23.Location = New System.Drawing.Point(88, 188)
        Me.Label23.Name = "Label23"
        Me.Label23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label23.Size = New System.Drawing.Size(23, 12)
        Me.Label23.TabIndex = 48
        Me.Label23.Text = "Last"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(168, Byte), Integer))
        Me.Label24.Location = New System.Drawing.Point(88, 216)
        Me.Label24.Name = "Label24"
        Me.Label24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label24.Size = New System.Drawing.Size(24, 12)
        Me.Label24.TabIndex = 48
        Me.Label24.Text = "First"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(168, Byte), Integer))
        Me.Label22.Location = New System.Drawing.Point(88, 167)
        Me.Label22.Name = "Label22"
        Me.Label22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label22.Size = New System.Drawing.Size(24, 12)
        Me.Label22.TabIndex = 48
        Me.Label22.Text = "First"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(168, Byte), Integer))
        Me.Label21.Location = New System.Drawing.Point(88, 140)
        Me.Label21.Name = "Label21"
        Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label21.Size = New System.Drawing.Size(23, 12)
        Me.Label21.TabIndex = 48
        Me.Label21.Text = "Last"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(168, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(88, 119)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label20.Size = New System.Drawing.Size(24, 12)
        Me.Label20.TabIndex = 48
        Me.Label20.Text = "First"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(168, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(87, 90)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(23, 12)
        Me.Label19.TabIndex = 48
        Me.Label19.Text = "Last"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(168, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(87, 69)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label18.Size = New System.Drawing.Size(24, 12)
        Me.Label18.TabIndex = 48
        Me.Label18.Text = "First"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.BackColor = System.Drawing.Color.Transparent
        Me.Label43.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(168, Byte), Integer))
        Me.Label43.Location = New System.Drawing.Point(119, 49)
        Me.Label43.Name = "Label43"
        Me.Label43.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label43.Size = New System.Drawing.Size(30, 12)
        Me.Label43.TabIndex = 48
        Me.Label43.Text = "Name"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Combo_J4nat
        '
        Me.Combo_J4nat.BackColor = System.Drawing.Color.Honeydew
        Me.Combo_J4nat.Cursor = System.Windows.Forms.Cursors.Default
        Me.Combo_J4nat.DropDownHeight = 197
        Me.Combo_J4nat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_J4nat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Combo_J4nat.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo_J4nat.IntegralHeight = False
        Me.Combo_J4nat.Location = New System.Drawing.Point(258, 212)
        Me.Combo_J4nat.MaxDropDownItems = 12
        Me.Combo_J4nat.Name = "Combo_J4nat"
        Me.Combo_J4nat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Combo_J4nat.Size = New System.Drawing.Size(50, 21)
        Me.Combo_J4nat.Sorted = True
        Me.Combo_J4nat.TabIndex = 20
        '
        'Combo_J3nat
        '
        Me.Combo_J3nat.BackColor = System.Drawing.Color.Honeydew
        Me.Combo_J3nat.Cursor = System.Windows.Forms.Cursors.Default
        Me.Combo_J3nat.DropDownHeight = 197
        Me.Combo_J3nat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_J3nat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Combo_J3nat.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo_J3nat.IntegralHeight = False
        Me.Combo_J3nat.Location = New System.Drawing.Point(258, 163)
        Me.Combo_J3nat.MaxDropDownItems = 12
        Me.Combo_J3nat.Name = "Combo_J3nat"
        Me.Combo_J3nat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Combo_J3nat.Size = New System.Drawing.Size(50, 21)
        Me.Combo_J3nat.Sorted = True
        Me.Combo_J3nat.TabIndex = 17
        '
        'Combo_J2nat
        '
        Me.Combo_J2nat.BackColor = System.Drawing.Color.Honeydew
        Me.Combo_J2nat.Cursor = System.Windows.Forms.Cursors.Default
        Me.Combo_J2nat.DropDownHeight = 197
        Me.Combo_J2nat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_J2nat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Combo_J2nat.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo_J2nat.IntegralHeight = False
        Me.Combo_J2nat.Location = New System.Drawing.Point(258, 114)
        Me.Combo_J2nat.MaxDropDownItems = 12
        Me.Combo_J2nat.Name = "Combo_J2nat"
        Me.Combo_J2nat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Combo_J2nat.Size = New System.Drawing.Size(50, 21)
        Me.Combo_J2nat.Sorted = True
        Me.Combo_J2nat.TabIndex = 14
        '
        'Txt_Jury1last
        '
        Me.Txt_Jury1last.AcceptsReturn = True
        Me.Txt_Jury1last.BackColor = System.Drawing.Color.Ivory
        Me.Txt_Jury1last.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txt_Jury1last.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Jury1last.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Txt_Jury1last.Location = New System.Drawing.Point(116, 87)
        Me.Txt_Jury1last.MaxLength = 25
        Me.Txt_Jury1last.Name = "Txt_Jury1last"
        Me.Txt_Jury1last.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_Jury1last.Size = New System.Drawing.Size(136, 20)
        Me.Txt_Jury1last.TabIndex = 10
        '
        'Txt_Jury1first
        '
        Me.Txt_Jury1first.AcceptsReturn = True
        Me.Txt_Jury1first.BackColor = System.Drawing.Color.Ivory
        Me.Txt_Jury1first.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txt_Jury1first.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Jury1first.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Txt_Jury1first.Location = New System.Drawing.Point(116, 65)
        Me.Txt_Jury1first.MaxLength = 25
        Me.Txt_Jury1first.Name = "Txt_Jury1first"
        Me.Txt_Jury1first.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_Jury1first.Size = New System.Drawing.Size(136, 20)
        Me.Txt_Jury1first.TabIndex = 9
        '
        'Combo_J1nat
        '
        Me.Combo_J1nat.BackColor = System.Drawing.Color.Honeydew
        Me.Combo_J1nat.Cursor = System.Windows.Forms.Cursors.Default
        Me.Combo_J1nat.DropDownHeight = 197
        Me.Combo_J1nat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_J1nat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Combo_J1nat.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo_J1nat.IntegralHeight = False
        Me.Combo_J1nat.Location = New System.Drawing.Point(258, 65)
        Me.Combo_J1nat.MaxDropDownItems = 12
        Me.Combo_J1nat.Name = "Combo_J1nat"
        Me.Combo_J1nat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Combo_J1nat.Size = New System.Drawing.Size(50, 21)
        Me.Combo_J1nat.Sorted = True
        Me.Combo_J1nat.TabIndex = 11
        '
        'Txt_Jury2last
        '
        Me.Txt_Jury2last.AcceptsReturn = True
        Me.Txt_Jury2last.BackColor = System.Drawing.Color.Ivory
        Me.Txt_Jury2last.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txt_Jury2last.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Jury2last.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Txt_Jury2last.Location = New System.Drawing.Point(116, 136)
        Me.Txt_Jury2last.MaxLength = 25
        Me.Txt_Jury2last.Name = "Txt_Jury2last"
        Me.Txt_Jury2last.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_Jury2last.Size = New System.Drawing.Size(136, 20)
        Me.Txt_Jury2last.TabIndex = 13
        '
        'Txt_Jury2first
        '
        Me.Txt_Jury2first.AcceptsReturn = True
        Me.Txt_Jury2first.BackColor = System.Drawing.Color.Ivory
        Me.Txt_Jury2first.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txt_Jury2first.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Jury2first.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Txt_Jury2first.Location = New System.Drawing.Point(116, 114)
        Me.Txt_Jury2first.MaxLength = 25
        Me.Txt_Jury2first.Name = "Txt_Jury2first"
        Me.Txt_Jury2first.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_Jury2first.Size = New System.Drawing.Size(136, 20)
        Me.Txt_Jury2first.TabIndex = 12
        '
        'Txt_Jury3last
        '
        Me.Txt_Jury3last.AcceptsReturn = True
        Me.Txt_Jury3last.BackColor = System.Drawing.Color.Ivory
        Me.Txt_Jury3last.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txt_Jury3last.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Jury3last.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Txt_Jury3last.Location = New System.Drawing.Point(116, 185)
        Me.Txt_Jury3last.MaxLength = 25
        Me.Txt_Jury3last.Name = "Txt_Jury3last"
        Me.Txt_Jury3last.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_Jury3last.Size = New System.Drawing.Size(136, 20)
        Me.Txt_Jury3last.TabIndex = 16
        '
        'Txt_Jury3first
        '
        Me.Txt_Jury3first.AcceptsReturn = True
        Me.Txt_Jury3first.BackColor = System.Drawing.Color.Ivory
        Me.Txt_Jury3first.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txt_Jury3first.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Jury3first.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Txt_Jury3first.Location = New System.Drawing.Point(116, 163)
        Me.Txt_Jury3first.MaxLength = 25
        Me.Txt_Jury3first.Name = "Txt_Jury3first"
        Me.Txt_Jury3first.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_Jury3first.Size = New System.Drawing.Size(136, 20)
        Me.Txt_Jury3first.TabIndex = 15
        '
        'Txt_Jury4last
        '
        Me.Txt_Jury4last.AcceptsReturn = True
        Me.Txt_Jury4last.BackColor = System.Drawing.Color.Ivory
        Me.Txt_Jury4last.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txt_Jury4last.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Jury4last.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Txt_Jury4last.Location = New System.Drawing.Point(118, 233)
        Me.Txt_Jury4last.MaxLength = 25
        Me.Txt_Jury4last.Name = "Txt_Jury4last"
        Me.Txt_Jury4last.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_Jury4last.Size = New System.Drawing.Size(136, 20)
        Me.Txt_Jury4last.TabIndex = 19
        '
        'Txt_Jury4first
        '
        Me.Txt_Jury4first.AcceptsReturn = True
        Me.Txt_Jury4first.BackColor = System.Drawing.Color.Ivory
        Me.Txt_Jury4first.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txt_Jury4first.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Jury4first.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Txt_Jury4first.Location = New System.Drawing.Point(116, 212)
        Me.Txt_Jury4first.MaxLength = 25
        Me.Txt_Jury4first.Name = "Txt_Jury4first"
        Me.Txt_Jury4first.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_Jury4first.Size = New System.Drawing.Size(136, 20)
        Me.Txt_Jury4first.TabIndex = 18
        '
        'Btn_LinkPhoto
        '
        Me.Btn_LinkPhoto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_LinkPhoto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn_LinkPhoto.Image = CType(resources.GetObject("Btn_LinkPhoto.Image"), System.Drawing.Image)
        Me.Btn_LinkPhoto.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_LinkPhoto.Location = New System.Drawing.Point(228, 454)
        Me.Btn_LinkPhoto.Name = "Btn_LinkPhoto"
        Me.Btn_LinkPhoto.Size = New System.Drawing.Size(101, 23)
        Me.Btn_LinkPhoto.TabIndex = 22
        Me.Btn_LinkPhoto.Text = "Photo Manager"
        Me.Btn_LinkPhoto.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Btn_LinkPhoto.UseVisualStyleBackColor = True
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.BackColor = System.Drawing.Color.Honeydew
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStrip_Preview, Me.ToolStrip_Print, Me.ToolStrip_PrintDialog, Me.ToolStripSeparator7, Me.ToolStripLogo, Me.PrintPageSizeAndMargins, Me.ToolStripSeparator4, Me.ToolStrip_Flags, Me.ToolStrip_FAIflags, Me.Toolstrip_Highlight, Me.ToolStripSeparator1, Me.Ctx_ContestOfficers, Me.Ctx_PhotoManager, Me.UserOptionsToolStripMenuItem, Me.HelpSystemToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.ShowImageMargin = False
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(231, 286)
        '
        'ToolStrip_Preview
        '
        Me.ToolStrip_Preview.Name = "ToolStrip_Preview"
        Me.ToolStrip_Preview.Size = New System.Drawing.Size(230, 22)
        Me.ToolStrip_Preview.Text = "Preview                              Ctrl + W"
        '
        'ToolStrip_Print
        '
        Me.ToolStrip_Print.Name = "ToolStrip_Print"
        Me.ToolStrip_Print.Size = New System.Drawing.Size(230, 22)
        Me.ToolStrip_Print.Text = "Print                                    Ctrl + P"
        '
        'ToolStrip_PrintDialog
        '
        Me.ToolStrip_PrintDialog.Name = "ToolStrip_PrintDialog"
        Me.ToolStrip_PrintDialog.Size = New System.Drawing.Size(230, 22)
        Me.ToolStrip_PrintDialog.Text = "Print dialog                          Ctrl + D"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(227, 6)
        '
        'ToolStripLogo
        '
        Me.ToolStripLogo.Name = "ToolStripLogo"
        Me.ToolStripLogo.Size = New System.Drawing.Size(230, 22)
        Me.ToolStripLogo.Text = "Logo control"
        '
        'PrintPageSizeAndMargins
        '
        Me.PrintPageSizeAndMargins.Name = "PrintPageSizeAndMargins"
        Me.PrintPageSizeAndMargins.Size = New System.Drawing.Size(230, 22)
        Me.PrintPageSizeAndMargins.Text = "Print page size and margins"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(227, 6)
        '
        'ToolStrip_Flags
        '
        Me.ToolStrip_Flags.Name = "ToolStrip_Flags"
        Me.ToolStrip_Flags.Size = New System.Drawing.Size(230, 22)
        Me.ToolStrip_Flags.Text = "National flags on - click to turn off"
        '
        'ToolStrip_FAIflags
        '
        Me.ToolStrip_FAIflags.Name = "ToolStrip_FAIflags"
        Me.ToolStrip_FAIflags.Size = New System.Drawing.Size(230, 22)
        Me.ToolStrip_FAIflags.Text = "Officials get FAI flag - click to turn OFF"
        '
        'Toolstrip_Highlight
        '
        Me.Toolstrip_Highlight.Name = "Toolstrip_Highlight"
        Me.Toolstrip_Highlight.Size = New System.Drawing.Size(230, 22)
        Me.Toolstrip_Highlight.Text = "Print highlighter on - click to turn off"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(227, 6)
        '
        'Ctx_ContestOfficers
        '
        Me.Ctx_ContestOfficers.Name = "Ctx_ContestOfficers"
        Me.Ctx_ContestOfficers.Size = New System.Drawing.Size(230, 22)
        Me.Ctx_ContestOfficers.Text = "Open the Contest Officers form"
        '
        'Ctx_PhotoManager
        '
        Me.Ctx_PhotoManager.Name = "Ctx_PhotoManager"
        Me.Ctx_PhotoManager.Size = New System.Drawing.Size(230, 22)
        Me.Ctx_PhotoManager.Text = "Photo Manager"
        '
        'UserOptionsToolStripMenuItem
        '
        Me.UserOptionsToolStripMenuItem.Name = "UserOptionsToolStripMenuItem"
        Me.UserOptionsToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.UserOptionsToolStripMenuItem.Text = "Contest settings and defaults"
        '
        'HelpSystemToolStripMenuItem
        '
        Me.HelpSystemToolStripMenuItem.Name = "HelpSystemToolStripMenuItem"
        Me.HelpSystemToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.HelpSystemToolStripMenuItem.Text = "Instructions for this form"
        '
        'OutputList
        '
        Me.OutputList.AutoSize = False
        Me.OutputList.BackColor = System.Drawing.Color.Honeydew
        Me.OutputList.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OutputList.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OutputPreview, Me.OutputPrint, Me.OutputList_PrintDialog})
        Me.OutputList.Name = "CtxMenuOutput"
        Me.OutputList.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.OutputList.Size = New System.Drawing.Size(155, 69)
        '
        'OutputPreview
        '
        Me.OutputPreview.Image = CType(resources.GetObject("OutputPreview.Image"), System.Drawing.Image)
        Me.OutputPreview.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OutputPreview.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.OutputPreview.Name = "OutputPreview"
        Me.OutputPreview.Size = New System.Drawing.Size(180, 22)
        Me.OutputPreview.Text = "Preview          Ctrl + W"
        Me.OutputPreview.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OutputPrint
        '
        Me.OutputPrint.Image = My.Resources.Resources.btn_printer0
        Me.OutputPrint.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OutputPrint.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.OutputPrint.Name = "OutputPrint"
        Me.OutputPrint.Size = New System.Drawing.Size(180, 22)
        Me.OutputPrint.Text = "Print                Ctrl + P"
        '
        'OutputList_PrintDialog
        '
        Me.OutputList_PrintDialog.Image = CType(resources.GetObject("OutputList_PrintDialog.Image"), System.Drawing.Image)
        Me.OutputList_PrintDialog.Name = "OutputList_PrintDialog"
        Me.OutputList_PrintDialog.Size = New System.Drawing.Size(180, 22)
        Me.OutputList_PrintDialog.Text = "Print dialog      Ctrl + D"
        '
        'Frm_JuryRegister
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(363, 484)
        Me.Controls.Add(Me.Btn_Output)
        Me.Controls.Add(Me.Btn_CloseForm)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Btn_LinkPhoto)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "Frm_JuryRegister"
        Me.Text = "    Contest Jury Members and Officers"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.OutputList.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
