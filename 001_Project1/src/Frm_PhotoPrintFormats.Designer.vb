<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Frm_PhotoPrintFormats
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_PhotoPrintFormats))
        Me.LstV_WithPhoto = New System.Windows.Forms.ListView()
        Me.Names = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.PilotNum = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Team = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Position = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Lab_Working = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Opt_PsortFname = New System.Windows.Forms.RadioButton()
        Me.Opt_PsortTeam = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Opt_PsortPnum = New System.Windows.Forms.RadioButton()
        Me.Opt_PsortSname = New System.Windows.Forms.RadioButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Chk_PilotNumber = New System.Windows.Forms.CheckBox()
        Me.Chk_PilotsFirst = New System.Windows.Forms.CheckBox()
        Me.Chk_AllReqd = New System.Windows.Forms.CheckBox()
        Me.Btn_SelectAll = New System.Windows.Forms.Button()
        Me.Btn_ClearAll = New System.Windows.Forms.Button()
        Me.Rad_20pp = New System.Windows.Forms.RadioButton()
        Me.Rad_1pp = New System.Windows.Forms.RadioButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStrip_Preview = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_Print = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_PrintPreview = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_WebPage = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStrip_Logo = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_Flags = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.PrintPageSizeAndMarginsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Backup_ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpSystemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.OutputList = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Output_Preview = New System.Windows.Forms.ToolStripMenuItem()
        Me.Output_Print = New System.Windows.Forms.ToolStripMenuItem()
        Me.Output_PrintDialog = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.Output_HTMLfile = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Preview = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Print = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_PrintDialog = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_WebPage = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Logo = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Margins = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_Flags = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_TitleEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Info = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Lab_NoPhotos = New System.Windows.Forms.Label()
        Me.Chk_ShowWithdrawn = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.HdrStrip_1 = New System.Windows.Forms.Label()
        Me.Btn_Output = New System.Windows.Forms.Button()
        Me.Timer_DropList = New System.Windows.Forms.Timer(Me.components)
        Me.Btn_CloseForm = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.OutputList.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'LstV_WithPhoto
        '
        Me.LstV_WithPhoto.BackColor = System.Drawing.Color.Ivory
        Me.LstV_WithPhoto.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Names, Me.PilotNum, Me.Team, Me.Position})
        Me.LstV_WithPhoto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LstV_WithPhoto.FullRowSelect = True
        Me.LstV_WithPhoto.GridLines = True
        Me.LstV_WithPhoto.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.LstV_WithPhoto.HideSelection = False
        Me.LstV_WithPhoto.Location = New System.Drawing.Point(127, 48)
        Me.LstV_WithPhoto.Name = "LstV_WithPhoto"
        Me.LstV_WithPhoto.Size = New System.Drawing.Size(333, 304)
        Me.LstV_WithPhoto.TabIndex = 50
        Me.LstV_WithPhoto.UseCompatibleStateImageBehavior = False
        Me.LstV_WithPhoto.View = System.Windows.Forms.View.Details
        '
        'Names
        '
        Me.Names.DisplayIndex = 1
        Me.Names.Text = "Pilots and Officials Names"
        Me.Names.Width = 140
        '
        'PilotNum
        '
        Me.PilotNum.DisplayIndex = 0
        Me.PilotNum.Text = "№"
        Me.PilotNum.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PilotNum.Width = 30
        '
        'Team
        '
        Me.Team.Text = "Team"
        Me.Team.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Team.Width = 42
        '
        'Position
        '
        Me.Position.Text = "Position"
        Me.Position.Width = 100
        '
        'Lab_Working
        '
        Me.Lab_Working.BackColor = System.Drawing.Color.Ivory
        Me.Lab_Working.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_Working.ForeColor = System.Drawing.Color.DarkRed
        Me.Lab_Working.Location = New System.Drawing.Point(241, 178)
        Me.Lab_Working.Name = "Lab_Working"
        Me.Lab_Working.Size = New System.Drawing.Size(70, 18)
        Me.Lab_Working.TabIndex = 123
        Me.Lab_Working.Text = "Working ..."
        Me.Lab_Working.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Opt_PsortFname)
        Me.Panel1.Controls.Add(Me.Opt_PsortTeam)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Opt_PsortPnum)
        Me.Panel1.Controls.Add(Me.Opt_PsortSname)
        Me.Panel1.Location = New System.Drawing.Point(126, 357)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(334, 23)
        Me.Panel1.TabIndex = 104
        '
        'Opt_PsortFname
        '
        Me.Opt_PsortFname.AutoSize = True
        Me.Opt_PsortFname.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Opt_PsortFname.ForeColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(168, Byte), Integer))
        Me.Opt_PsortFname.Location = New System.Drawing.Point(138, 4)
        Me.Opt_PsortFname.Name = "Opt_PsortFname"
        Me.Opt_PsortFname.Size = New System.Drawing.Size(67, 16)
        Me.Opt_PsortFname.TabIndex = 54
        Me.Opt_PsortFname.TabStop = True
        Me.Opt_PsortFname.Text = "First name"
        Me.ToolTip1.SetToolTip(Me.Opt_PsortFname, "Sort the list by first name")
        Me.Opt_PsortFname.UseVisualStyleBackColor = True
        '
        'Opt_PsortTeam
        '
        Me.Opt_PsortTeam.AutoSize = True
        Me.Opt_PsortTeam.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Opt_PsortTeam.ForeColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(168, Byte), Integer))
        Me.Opt_PsortTeam.Location = New System.Drawing.Point(284, 4)
        Me.Opt_PsortTeam.Name = "Opt_PsortTeam"
        Me.Opt_PsortTeam.Size = New System.Drawing.Size(46, 16)
        Me.Opt_PsortTeam.TabIndex = 56
        Me.Opt_PsortTeam.TabStop = True
        Me.Opt_PsortTeam.Text = "Team"
        Me.ToolTip1.SetToolTip(Me.Opt_PsortTeam, "Sort the list by Team")
        Me.Opt_PsortTeam.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(168, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(3, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(66, 12)
        Me.Label1.TabIndex = 35
        Me.Label1.Text = "Sort the list by:"
        '
        'Opt_PsortPnum
        '
        Me.Opt_PsortPnum.AutoSize = True
        Me.Opt_PsortPnum.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Opt_PsortPnum.ForeColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(168, Byte), Integer))
        Me.Opt_PsortPnum.Location = New System.Drawing.Point(75, 4)
        Me.Opt_PsortPnum.Name = "Opt_PsortPnum"
        Me.Opt_PsortPnum.Size = New System.Drawing.Size(56, 16)
        Me.Opt_PsortPnum.TabIndex = 55
        Me.Opt_PsortPnum.TabStop = True
        Me.Opt_PsortPnum.Text = "Number"
        Me.ToolTip1.SetToolTip(Me.Opt_PsortPnum, "Sort the list by Pilot number")
        Me.Opt_PsortPnum.UseVisualStyleBackColor = True
        '
        'Opt_PsortSname
        '
        Me.Opt_PsortSname.AutoSize = True
        Me.Opt_PsortSname.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Opt_PsortSname.ForeColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(168, Byte), Integer))
        Me.Opt_PsortSname.Location = New System.Drawing.Point(212, 4)
        Me.Opt_PsortSname.Name = "Opt_PsortSname"
        Me.Opt_PsortSname.Size = New System.Drawing.Size(66, 16)
        Me.Opt_PsortSname.TabIndex = 53
        Me.Opt_PsortSname.TabStop = True
        Me.Opt_PsortSname.Text = "Last name"
        Me.ToolTip1.SetToolTip(Me.Opt_PsortSname, "Sort the list by last name")
        Me.Opt_PsortSname.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(168, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(14, 391)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(103, 25)
        Me.Label4.TabIndex = 123
        Me.Label4.Text = "The web version of this page is 6 photos wide"
        '
        'Chk_PilotNumber
        '
        Me.Chk_PilotNumber.AutoSize = True
        Me.Chk_PilotNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_PilotNumber.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Chk_PilotNumber.Location = New System.Drawing.Point(130, 403)
        Me.Chk_PilotNumber.Name = "Chk_PilotNumber"
        Me.Chk_PilotNumber.Size = New System.Drawing.Size(289, 17)
        Me.Chk_PilotNumber.TabIndex = 132
        Me.Chk_PilotNumber.Text = "Print the DRARATIA Pilot Number with the name in all Output"
        Me.Chk_PilotNumber.UseVisualStyleBackColor = True
        '
        'Chk_PilotsFirst
        '
        Me.Chk_PilotsFirst.AutoSize = True
        Me.Chk_PilotsFirst.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_PilotsFirst.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Chk_PilotsFirst.Location = New System.Drawing.Point(130, 385)
        Me.Chk_PilotsFirst.Name = "Chk_PilotsFirst"
        Me.Chk_PilotsFirst.Size = New System.Drawing.Size(213, 17)
        Me.Chk_PilotsFirst.TabIndex = 131
        Me.Chk_PilotsFirst.Text = "List the Pilots first, then Contest Officials"
        Me.ToolTip1.SetToolTip(Me.Chk_PilotsFirst, "Tick to list all the Pilots first in their set order, followed by the other offici" &
        "als etc.")
        Me.Chk_PilotsFirst.UseVisualStyleBackColor = True
        '
        'Chk_AllReqd
        '
        Me.Chk_AllReqd.AutoSize = True
        Me.Chk_AllReqd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_AllReqd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Chk_AllReqd.Location = New System.Drawing.Point(130, 421)
        Me.Chk_AllReqd.Name = "Chk_AllReqd"
        Me.Chk_AllReqd.Size = New System.Drawing.Size(277, 17)
        Me.Chk_AllReqd.TabIndex = 130
        Me.Chk_AllReqd.Text = "Include stored photos of people not in this contest file"
        Me.ToolTip1.SetToolTip(Me.Chk_AllReqd, "Tick to include all DRARATIA photos stored in the computer")
        Me.Chk_AllReqd.UseVisualStyleBackColor = True
        '
        'Btn_SelectAll
        '
        Me.Btn_SelectAll.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_SelectAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_SelectAll.ForeColor = System.Drawing.Color.DarkGreen
        Me.Btn_SelectAll.Image = CType(resources.GetObject("Btn_SelectAll.Image"), System.Drawing.Image)
        Me.Btn_SelectAll.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_SelectAll.Location = New System.Drawing.Point(384, 464)
        Me.Btn_SelectAll.Name = "Btn_SelectAll"
        Me.Btn_SelectAll.Size = New System.Drawing.Size(76, 23)
        Me.Btn_SelectAll.TabIndex = 120
        Me.Btn_SelectAll.Text = "Select all"
        Me.Btn_SelectAll.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Btn_SelectAll, "Select all the listed people ...")
        Me.Btn_SelectAll.UseVisualStyleBackColor = True
        '
        'Btn_ClearAll
        '
        Me.Btn_ClearAll.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_ClearAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_ClearAll.ForeColor = System.Drawing.Color.DarkRed
        Me.Btn_ClearAll.Image = CType(resources.GetObject("Btn_ClearAll.Image"), System.Drawing.Image)
        Me.Btn_ClearAll.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_ClearAll.Location = New System.Drawing.Point(384, 488)
        Me.Btn_ClearAll.Name = "Btn_ClearAll"
        Me.Btn_ClearAll.Size = New System.Drawing.Size(76, 23)
        Me.Btn_ClearAll.TabIndex = 121
        Me.Btn_ClearAll.Text = "Clear all  "
        Me.Btn_ClearAll.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Btn_ClearAll, "De-select all the listed people ...")
        Me.Btn_ClearAll.UseVisualStyleBackColor = True
        '
        'Rad_20pp
        '
        Me.Rad_20pp.AutoSize = True
        Me.Rad_20pp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rad_20pp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Rad_20pp.Location = New System.Drawing.Point(14, 216)
        Me.Rad_20pp.Name = "Rad_20pp"
        Me.Rad_20pp.Size = New System.Drawing.Size(106, 17)
        Me.Rad_20pp.TabIndex = 129
        Me.Rad_20pp.TabStop = True
        Me.Rad_20pp.Text = "Print 20 per page"
        Me.ToolTip1.SetToolTip(Me.Rad_20pp, "Tick to print 20 smaller photos per page")
        Me.Rad_20pp.UseVisualStyleBackColor = True
        '
        'Rad_1pp
        '
        Me.Rad_1pp.AutoSize = True
        Me.Rad_1pp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rad_1pp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Rad_1pp.Location = New System.Drawing.Point(14, 29)
        Me.Rad_1pp.Name = "Rad_1pp"
        Me.Rad_1pp.Size = New System.Drawing.Size(100, 17)
        Me.Rad_1pp.TabIndex = 128
        Me.Rad_1pp.TabStop = True
        Me.Rad_1pp.Text = "Print 1 per page"
        Me.ToolTip1.SetToolTip(Me.Rad_1pp, "Tick to print 1 photo per page")
        Me.Rad_1pp.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(23, 192)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(0, 13)
        Me.Label2.TabIndex = 126
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = CType(resources.GetObject("PictureBox2.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox2.Location = New System.Drawing.Point(11, 237)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(113, 157)
        Me.PictureBox2.TabIndex = 125
        Me.PictureBox2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox2, "Click to print 20 smaller photos per page")
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox1.Location = New System.Drawing.Point(11, 50)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(113, 163)
        Me.PictureBox1.TabIndex = 124
        Me.PictureBox1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox1, "Click to print one larger photo per page")
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(132, 31)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(290, 13)
        Me.Label6.TabIndex = 123
        Me.Label6.Text = "List of active Pilots and Officials that do have a photo stored"
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.BackColor = System.Drawing.Color.Honeydew
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStrip_Preview, Me.ToolStrip_Print, Me.ToolStrip_PrintPreview, Me.ToolStrip_WebPage, Me.ToolStripSeparator1, Me.ToolStrip_Logo, Me.ToolStrip_Flags, Me.ToolStripSeparator2, Me.PrintPageSizeAndMarginsToolStripMenuItem, Me.Backup_ToolStripMenuItem, Me.HelpSystemToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.ShowImageMargin = False
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(240, 214)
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
        'ToolStrip_PrintPreview
        '
        Me.ToolStrip_PrintPreview.Name = "ToolStrip_PrintPreview"
        Me.ToolStrip_PrintPreview.Size = New System.Drawing.Size(239, 22)
        Me.ToolStrip_PrintPreview.Text = "Print dialog                           Ctrl + D"
        '
        'ToolStrip_WebPage
        '
        Me.ToolStrip_WebPage.Name = "ToolStrip_WebPage"
        Me.ToolStrip_WebPage.Size = New System.Drawing.Size(239, 22)
        Me.ToolStrip_WebPage.Text = "Web page"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(236, 6)
        '
        'ToolStrip_Logo
        '
        Me.ToolStrip_Logo.Name = "ToolStrip_Logo"
        Me.ToolStrip_Logo.Size = New System.Drawing.Size(239, 22)
        Me.ToolStrip_Logo.Text = "Logo control"
        '
        'ToolStrip_Flags
        '
        Me.ToolStrip_Flags.Name = "ToolStrip_Flags"
        Me.ToolStrip_Flags.Size = New System.Drawing.Size(239, 22)
        Me.ToolStrip_Flags.Text = "Team flags on - click to turn off"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(236, 6)
        '
        'PrintPageSizeAndMarginsToolStripMenuItem
        '
        Me.PrintPageSizeAndMarginsToolStripMenuItem.Name = "PrintPageSizeAndMarginsToolStripMenuItem"
        Me.PrintPageSizeAndMarginsToolStripMenuItem.Size = New System.Drawing.Size(239, 22)
        Me.PrintPageSizeAndMarginsToolStripMenuItem.Text = "Print page size and margins"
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
        'OutputList
        '
        Me.OutputList.AutoSize = False
        Me.OutputList.BackColor = System.Drawing.Color.Honeydew
        Me.OutputList.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OutputList.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Output_Preview, Me.Output_Print, Me.Output_PrintDialog, Me.ToolStripSeparator4, Me.Output_HTMLfile})
        Me.OutputList.Name = "CtxMenuOutput"
        Me.OutputList.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.OutputList.Size = New System.Drawing.Size(155, 97)
        '
        'Output_Preview
        '
        Me.Output_Preview.Image = CType(resources.GetObject("Output_Preview.Image"), System.Drawing.Image)
        Me.Output_Preview.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Output_Preview.Name = "Output_Preview"
        Me.Output_Preview.Size = New System.Drawing.Size(180, 22)
        Me.Output_Preview.Text = "Preview          Ctrl + W"
        Me.Output_Preview.ToolTipText = "Preview the page of photos"
        '
        'Output_Print
        '
        Me.Output_Print.Image = My.Resources.Resources.btn_printer0
        Me.Output_Print.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Output_Print.Name = "Output_Print"
        Me.Output_Print.Size = New System.Drawing.Size(180, 22)
        Me.Output_Print.Text = "Print                Ctrl + P"
        Me.Output_Print.ToolTipText = "Print the page of photos"
        '
        'Output_PrintDialog
        '
        Me.Output_PrintDialog.Image = CType(resources.GetObject("Output_PrintDialog.Image"), System.Drawing.Image)
        Me.Output_PrintDialog.Name = "Output_PrintDialog"
        Me.Output_PrintDialog.Size = New System.Drawing.Size(180, 22)
        Me.Output_PrintDialog.Text = "Print dialog      Ctrl + D"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(151, 6)
        '
        'Output_HTMLfile
        '
        Me.Output_HTMLfile.ForeColor = System.Drawing.Color.MediumBlue
        Me.Output_HTMLfile.Image = CType(resources.GetObject("Output_HTMLfile.Image"), System.Drawing.Image)
        Me.Output_HTMLfile.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Output_HTMLfile.Name = "Output_HTMLfile"
        Me.Output_HTMLfile.Size = New System.Drawing.Size(180, 22)
        Me.Output_HTMLfile.Text = "Web HTML file"
        Me.Output_HTMLfile.ToolTipText = "Create a 6-wide web page" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "of all the selected photos"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.MenuStrip1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem6, Me.Menu_Info})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(490, 24)
        Me.MenuStrip1.TabIndex = 544
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_Preview, Me.Menu_Print, Me.Menu_PrintDialog, Me.ToolStripSeparator5, Me.Menu_WebPage, Me.Menu_Logo, Me.Menu_Margins, Me.ToolStripSeparator3, Me.Menu_Flags, Me.Menu_TitleEdit})
        Me.ToolStripMenuItem6.Image = My.Resources.Resources.menu_output2
        Me.ToolStripMenuItem6.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(62, 20)
        Me.ToolStripMenuItem6.Text = "Output"
        '
        'Menu_Preview
        '
        Me.Menu_Preview.Image = CType(resources.GetObject("Menu_Preview.Image"), System.Drawing.Image)
        Me.Menu_Preview.Name = "Menu_Preview"
        Me.Menu_Preview.Size = New System.Drawing.Size(243, 22)
        Me.Menu_Preview.Text = "Preview                               Ctrl + W"
        '
        'Menu_Print
        '
        Me.Menu_Print.Image = CType(resources.GetObject("Menu_Print.Image"), System.Drawing.Image)
        Me.Menu_Print.Name = "Menu_Print"
        Me.Menu_Print.Size = New System.Drawing.Size(243, 22)
        Me.Menu_Print.Text = "Print                                     Ctrl + P"
        '
        'Menu_PrintDialog
        '
        Me.Menu_PrintDialog.Image = CType(resources.GetObject("Menu_PrintDialog.Image"), System.Drawing.Image)
        Me.Menu_PrintDialog.Name = "Menu_PrintDialog"
        Me.Menu_PrintDialog.Size = New System.Drawing.Size(243, 22)
        Me.Menu_PrintDialog.Text = "Print dialog                           Ctrl + D"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(240, 6)
        '
        'Menu_WebPage
        '
        Me.Menu_WebPage.Image = CType(resources.GetObject("Menu_WebPage.Image"), System.Drawing.Image)
        Me.Menu_WebPage.Name = "Menu_WebPage"
        Me.Menu_WebPage.Size = New System.Drawing.Size(243, 22)
        Me.Menu_WebPage.Text = "Web page"
        '
        'Menu_Logo
        '
        Me.Menu_Logo.Image = CType(resources.GetObject("Menu_Logo.Image"), System.Drawing.Image)
        Me.Menu_Logo.Name = "Menu_Logo"
        Me.Menu_Logo.Size = New System.Drawing.Size(243, 22)
        Me.Menu_Logo.Text = "Logo control"
        '
        'Menu_Margins
        '
        Me.Menu_Margins.Image = CType(resources.GetObject("Menu_Margins.Image"), System.Drawing.Image)
        Me.Menu_Margins.Name = "Menu_Margins"
        Me.Menu_Margins.Size = New System.Drawing.Size(243, 22)
        Me.Menu_Margins.Text = "Print page size and margins"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(240, 6)
        '
        'Menu_Flags
        '
        Me.Menu_Flags.Name = "Menu_Flags"
        Me.Menu_Flags.Size = New System.Drawing.Size(243, 22)
        Me.Menu_Flags.Text = "Team flags on - click to turn off"
        '
        'Menu_TitleEdit
        '
        Me.Menu_TitleEdit.Name = "Menu_TitleEdit"
        Me.Menu_TitleEdit.Size = New System.Drawing.Size(243, 22)
        Me.Menu_TitleEdit.Text = "Output title editing (set in code)"
        '
        'Menu_Info
        '
        Me.Menu_Info.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Menu_Info.Image = My.Resources.Resources.menu_help1
        Me.Menu_Info.Name = "Menu_Info"
        Me.Menu_Info.Size = New System.Drawing.Size(57, 20)
        Me.Menu_Info.Text = "Help"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Lab_NoPhotos)
        Me.Panel2.Controls.Add(Me.Chk_ShowWithdrawn)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.Lab_Working)
        Me.Panel2.Controls.Add(Me.HdrStrip_1)
        Me.Panel2.Controls.Add(Me.Panel1)
        Me.Panel2.Controls.Add(Me.Rad_1pp)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.Chk_PilotNumber)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.Chk_PilotsFirst)
        Me.Panel2.Controls.Add(Me.LstV_WithPhoto)
        Me.Panel2.Controls.Add(Me.Chk_AllReqd)
        Me.Panel2.Controls.Add(Me.PictureBox1)
        Me.Panel2.Controls.Add(Me.Btn_SelectAll)
        Me.Panel2.Controls.Add(Me.PictureBox2)
        Me.Panel2.Controls.Add(Me.Btn_ClearAll)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.Rad_20pp)
        Me.Panel2.Location = New System.Drawing.Point(9, 37)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(472, 526)
        Me.Panel2.TabIndex = 546
        '
        'Lab_NoPhotos
        '
        Me.Lab_NoPhotos.AutoSize = True
        Me.Lab_NoPhotos.BackColor = System.Drawing.Color.Ivory
        Me.Lab_NoPhotos.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_NoPhotos.Location = New System.Drawing.Point(208, 212)
        Me.Lab_NoPhotos.Name = "Lab_NoPhotos"
        Me.Lab_NoPhotos.Size = New System.Drawing.Size(125, 13)
        Me.Lab_NoPhotos.TabIndex = 578
        Me.Lab_NoPhotos.Text = "No suitable photos found"
        '
        'Chk_ShowWithdrawn
        '
        Me.Chk_ShowWithdrawn.AutoSize = True
        Me.Chk_ShowWithdrawn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_ShowWithdrawn.Location = New System.Drawing.Point(130, 439)
        Me.Chk_ShowWithdrawn.Name = "Chk_ShowWithdrawn"
        Me.Chk_ShowWithdrawn.Size = New System.Drawing.Size(281, 17)
        Me.Chk_ShowWithdrawn.TabIndex = 553
        Me.Chk_ShowWithdrawn.Text = "Include pilots who have withdrawn (i.e. are not Active)"
        Me.Chk_ShowWithdrawn.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(14, 477)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(342, 26)
        Me.Label7.TabIndex = 577
        Me.Label7.Text = "Hold down the CTRL key to select single items or the SHIFT key" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to select blocks of items" &
    " to Preview, Print or to make a web photo page"
        '
        'HdrStrip_1
        '
        Me.HdrStrip_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HdrStrip_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HdrStrip_1.ForeColor = System.Drawing.Color.White
        Me.HdrStrip_1.Location = New System.Drawing.Point(0, 0)
        Me.HdrStrip_1.Name = "HdrStrip_1"
        Me.HdrStrip_1.Size = New System.Drawing.Size(472, 23)
        Me.HdrStrip_1.TabIndex = 552
        Me.HdrStrip_1.Text = "  Establish your print requirements:"
        Me.HdrStrip_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Btn_Output
        '
        Me.Btn_Output.ForeColor = System.Drawing.Color.DarkBlue
        Me.Btn_Output.Image = CType(resources.GetObject("Btn_Output.Image"), System.Drawing.Image)
        Me.Btn_Output.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_Output.Location = New System.Drawing.Point(119, 569)
        Me.Btn_Output.Name = "Btn_Output"
        Me.Btn_Output.Size = New System.Drawing.Size(91, 23)
        Me.Btn_Output.TabIndex = 579
        Me.Btn_Output.Text = "     Output ..."
        Me.Btn_Output.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_Output.UseVisualStyleBackColor = True
        '
        'Btn_CloseForm
        '
        Me.Btn_CloseForm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn_CloseForm.Image = CType(resources.GetObject("Btn_CloseForm.Image"), System.Drawing.Image)
        Me.Btn_CloseForm.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_CloseForm.Location = New System.Drawing.Point(9, 569)
        Me.Btn_CloseForm.Name = "Btn_CloseForm"
        Me.Btn_CloseForm.Size = New System.Drawing.Size(104, 23)
        Me.Btn_CloseForm.TabIndex = 580
        Me.Btn_CloseForm.Text = "Close the Form"
        Me.Btn_CloseForm.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Btn_CloseForm.UseVisualStyleBackColor = True
        '
        'Frm_PhotoPrintFormats
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(490, 600)
        Me.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Controls.Add(Me.Btn_CloseForm)
        Me.Controls.Add(Me.Btn_Output)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_PhotoPrintFormats"
        Me.Text = "    Photo printing and web output options"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.OutputList.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LstV_WithPhoto As System.Windows.Forms.ListView
    Friend WithEvents PilotNum As System.Windows.Forms.ColumnHeader
    Friend WithEvents Names As System.Windows.Forms.ColumnHeader
    Friend WithEvents Team As System.Windows.Forms.ColumnHeader
    Friend WithEvents Btn_SelectAll As System.Windows.Forms.Button
    Friend WithEvents Btn_ClearAll As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Opt_PsortFname As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_PsortTeam As System.Windows.Forms.RadioButton
    Public WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Opt_PsortPnum As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_PsortSname As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents Rad_20pp As System.Windows.Forms.RadioButton
    Friend WithEvents Rad_1pp As System.Windows.Forms.RadioButton
    Friend WithEvents Chk_AllReqd As System.Windows.Forms.CheckBox
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStrip_Preview As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip_Print As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PrintPageSizeAndMarginsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpSystemToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Position As System.Windows.Forms.ColumnHeader
    Friend WithEvents Chk_PilotsFirst As System.Windows.Forms.CheckBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents OutputList As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Output_Preview As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Output_Print As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Output_HTMLfile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Backup_ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Chk_PilotNumber As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ToolStrip_Logo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Preview As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Print As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Logo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Info As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_WebPage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip_WebPage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Flags As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip_Flags As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Lab_Working As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents HdrStrip_1 As System.Windows.Forms.Label
    Friend WithEvents Chk_ShowWithdrawn As System.Windows.Forms.CheckBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Menu_Margins As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Btn_Output As System.Windows.Forms.Button
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Menu_PrintDialog As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStrip_PrintPreview As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Output_PrintDialog As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer_DropList As System.Windows.Forms.Timer
    Friend WithEvents Btn_CloseForm As System.Windows.Forms.Button
    Friend WithEvents Lab_NoPhotos As System.Windows.Forms.Label
    Friend WithEvents Menu_TitleEdit As System.Windows.Forms.ToolStripMenuItem

End Class
