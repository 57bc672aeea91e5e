<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_FlightSummarySht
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_FlightSummarySht))
        Me.Txt_Penalties = New System.Windows.Forms.TextBox()
        Me.ComboSeq = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Lab_Penalties = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PBox_DRARATIA_FSS = New System.Windows.Forms.PictureBox()
        Me.PBox_CIVA_FSS = New System.Windows.Forms.PictureBox()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStrip_Preview = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_Print = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_PrintDialog = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLogo = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_Instructions = New System.Windows.Forms.ToolStripMenuItem()
        Me.menu_useroptions = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.UtilitiesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Defaults = New System.Windows.Forms.ToolStripMenuItem()
        Me.OutputToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Preview = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Print = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_PrintDialog = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_Logo = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Info = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.HdrStrip_8 = New System.Windows.Forms.Label()
        Me.OutputList = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Output_Preview = New System.Windows.Forms.ToolStripMenuItem()
        Me.Output_Print = New System.Windows.Forms.ToolStripMenuItem()
        Me.OutputList_PrintDialog = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Output_PDF = New System.Windows.Forms.ToolStripMenuItem()
        Me.Btn_Output = New System.Windows.Forms.Button()
        Me.Timer_DropList = New System.Windows.Forms.Timer(Me.components)
        Me.Btn_CloseForm = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label14 = New System.Windows.Forms.Label()
        CType(Me.PBox_DRARATIA_FSS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PBox_CIVA_FSS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.OutputList.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Txt_Penalties
        '
        Me.Txt_Penalties.BackColor = System.Drawing.Color.Ivory
        Me.Txt_Penalties.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Penalties.Location = New System.Drawing.Point(15, 87)
        Me.Txt_Penalties.Multiline = True
        Me.Txt_Penalties.Name = "Txt_Penalties"
        Me.Txt_Penalties.Size = New System.Drawing.Size(136, 162)
        Me.Txt_Penalties.TabIndex = 2
        Me.Txt_Penalties.Text = "Set by software"
        Me.Txt_Penalties.WordWrap = False
        '
        'ComboSeq
        '
        Me.ComboSeq.BackColor = System.Drawing.Color.Honeydew
        Me.ComboSeq.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboSeq.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboSeq.FormattingEnabled = True
        Me.ComboSeq.Location = New System.Drawing.Point(9, 46)
        Me.ComboSeq.MaxDropDownItems = 20
        Me.ComboSeq.Name = "ComboSeq"
        Me.ComboSeq.Size = New System.Drawing.Size(258, 21)
        Me.ComboSeq.Sorted = True
        Me.ComboSeq.TabIndex = 1
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(168, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(159, 171)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(105, 79)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "DRARATIA style Flight Summary Sheets are output two-up side by side onto A4 or Letter" &
    " paper in Landscape mode."
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(168, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(159, 86)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(105, 79)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Official CIVA Flight Summary Sheets are output onto A4 or Letter paper in portrai" &
    "t mode with one FSS per-sheet."
        '
        'Lab_Penalties
        '
        Me.Lab_Penalties.AutoSize = True
        Me.Lab_Penalties.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_Penalties.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Lab_Penalties.Location = New System.Drawing.Point(24, 71)
        Me.Lab_Penalties.Name = "Lab_Penalties"
        Me.Lab_Penalties.Size = New System.Drawing.Size(91, 13)
        Me.Lab_Penalties.TabIndex = 0
        Me.Lab_Penalties.Text = "Penalty headings:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label3.Location = New System.Drawing.Point(11, 30)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(235, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Use the CIVA style FSS, or select the sequence:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.SeaShell
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label6.Location = New System.Drawing.Point(8, 59)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(139, 13)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "This form offers two options:"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.SeaShell
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label4.Location = New System.Drawing.Point(27, 139)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(280, 53)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = resources.GetString("Label4.Text")
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.SeaShell
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(11, 138)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(14, 13)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "●"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.SeaShell
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label5.Location = New System.Drawing.Point(8, 206)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(299, 41)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Note that the official CIVA Flight Summary Sheet will almost certainly be include" &
    "d with the set of pdf's that the Organiser or the Contest Director should be abl" &
    "e to make available to you."
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.SeaShell
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label1.Location = New System.Drawing.Point(8, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(299, 39)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "The Chief Judge must complete a Flight Summary Sheet (FSS) for each flight, and s" &
    "taple it to the top of the Judges set of Score Sheets that should be sorted in j" &
    "udge number order."
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.SeaShell
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(11, 79)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(14, 13)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "●"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.SeaShell
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label7.Location = New System.Drawing.Point(27, 80)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(280, 52)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = resources.GetString("Label7.Text")
        '
        'PrintDocument1
        '
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'PBox_DRARATIA_FSS
        '
        Me.PBox_DRARATIA_FSS.BackgroundImage = CType(resources.GetObject("PBox_DRARATIA_FSS.BackgroundImage"), System.Drawing.Image)
        Me.PBox_DRARATIA_FSS.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PBox_DRARATIA_FSS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PBox_DRARATIA_FSS.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PBox_DRARATIA_FSS.InitialImage = Nothing
        Me.PBox_DRARATIA_FSS.Location = New System.Drawing.Point(11, 212)
        Me.PBox_DRARATIA_FSS.Name = "PBox_DRARATIA_FSS"
        Me.PBox_DRARATIA_FSS.Size = New System.Drawing.Size(123, 86)
        Me.PBox_DRARATIA_FSS.TabIndex = 209
        Me.PBox_DRARATIA_FSS.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PBox_DRARATIA_FSS, "Preview the smaller" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Flight Summary Sheet" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "whic" &
        "h prints two-up A5" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "pages on Landscape A4")
        '
        'PBox_CIVA_FSS
        '
        Me.PBox_CIVA_FSS.BackgroundImage = CType(resources.GetObject("PBox_CIVA_FSS.BackgroundImage"), System.Drawing.Image)
        Me.PBox_CIVA_FSS.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PBox_CIVA_FSS.Location = New System.Drawing.Point(26, 69)
        Me.PBox_CIVA_FSS.Name = "PBox_CIVA_FSS"
        Me.PBox_CIVA_FSS.Size = New System.Drawing.Size(88, 123)
        Me.PBox_CIVA_FSS.TabIndex = 209
        Me.PBox_CIVA_FSS.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PBox_CIVA_FSS, "Preview the pdf CIVA" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Flight Summary Sheet" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "in yo" &
        "ur pdf viewer. This" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "prints at Portrait A4 size")
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.BackColor = System.Drawing.Color.Honeydew
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStrip_Preview, Me.ToolStrip_Print, Me.ToolStrip_PrintDialog, Me.ToolStripSeparator4, Me.ToolStripLogo, Me.ToolStrip_Instructions, Me.menu_useroptions})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.ShowImageMargin = False
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(195, 142)
        '
        'ToolStrip_Preview
        '
        Me.ToolStrip_Preview.Name = "ToolStrip_Preview"
        Me.ToolStrip_Preview.Size = New System.Drawing.Size(194, 22)
        Me.ToolStrip_Preview.Text = "Preview                       Ctrl + W"
        '
        'ToolStrip_Print
        '
        Me.ToolStrip_Print.Name = "ToolStrip_Print"
        Me.ToolStrip_Print.Size = New System.Drawing.Size(194, 22)
        Me.ToolStrip_Print.Text = "Print                             Ctrl + P"
        '
        'ToolStrip_PrintDialog
        '
        Me.ToolStrip_PrintDialog.Name = "ToolStrip_PrintDialog"
        Me.ToolStrip_PrintDialog.Size = New System.Drawing.Size(194, 22)
        Me.ToolStrip_PrintDialog.Text = "Print dialog                   Ctrl + D"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(191, 6)
        '
        'ToolStripLogo
        '
        Me.ToolStripLogo.Name = "ToolStripLogo"
        Me.ToolStripLogo.Size = New System.Drawing.Size(194, 22)
        Me.ToolStripLogo.Text = "Logo control"
        '
        'ToolStrip_Instructions
        '
        Me.ToolStrip_Instructions.Name = "ToolStrip_Instructions"
        Me.ToolStrip_Instructions.Size = New System.Drawing.Size(194, 22)
        Me.ToolStrip_Instructions.Text = "Instructions for using this form"
        '
        'menu_useroptions
        '
        Me.menu_useroptions.Name = "menu_useroptions"
        Me.menu_useroptions.Size = New System.Drawing.Size(194, 22)
        Me.menu_useroptions.Text = "Contest settings and defaults"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UtilitiesToolStripMenuItem, Me.OutputToolStripMenuItem, Me.Menu_Info})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(763, 28)
        Me.MenuStrip1.TabIndex = 208
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'UtilitiesToolStripMenuItem
        '
        Me.UtilitiesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_Defaults})
        Me.UtilitiesToolStripMenuItem.Image = My.Resources.Resources.menu_toolbox1
        Me.UtilitiesToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.UtilitiesToolStripMenuItem.Name = "UtilitiesToolStripMenuItem"
        Me.UtilitiesToolStripMenuItem.Size = New System.Drawing.Size(72, 24)
        Me.UtilitiesToolStripMenuItem.Text = "Toolbox"
        '
        'Menu_Defaults
        '
        Me.Menu_Defaults.Image = CType(resources.GetObject("Menu_Defaults.Image"), System.Drawing.Image)
        Me.Menu_Defaults.Name = "Menu_Defaults"
        Me.Menu_Defaults.Size = New System.Drawing.Size(260, 22)
        Me.Menu_Defaults.Text = "Settings and Defaults in this Contest file"
        '
        'OutputToolStripMenuItem
        '
        Me.OutputToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_Preview, Me.Menu_Print, Me.Menu_PrintDialog, Me.ToolStripSeparator2, Me.Menu_Logo})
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
        Me.Menu_Preview.Size = New System.Drawing.Size(219, 22)
        Me.Menu_Preview.Text = "Preview                       Ctrl + W"
        '
        'Menu_Print
        '
        Me.Menu_Print.Image = CType(resources.GetObject("Menu_Print.Image"), System.Drawing.Image)
        Me.Menu_Print.Name = "Menu_Print"
        Me.Menu_Print.Size = New System.Drawing.Size(219, 22)
        Me.Menu_Print.Text = "Print                             Ctrl + P"
        '
        'Menu_PrintDialog
        '
        Me.Menu_PrintDialog.Image = CType(resources.GetObject("Menu_PrintDialog.Image"), System.Drawing.Image)
        Me.Menu_PrintDialog.Name = "Menu_PrintDialog"
        Me.Menu_PrintDialog.Size = New System.Drawing.Size(219, 22)
        Me.Menu_PrintDialog.Text = "Print dialog                   Ctrl + D"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(216, 6)
        '
        'Menu_Logo
        '
        Me.Menu_Logo.Image = CType(resources.GetObject("Menu_Logo.Image"), System.Drawing.Image)
        Me.Menu_Logo.Name = "Menu_Logo"
        Me.Menu_Logo.Size = New System.Drawing.Size(219, 22)
        Me.Menu_Logo.Text = "Logo control"
        '
        'Menu_Info
        '
        Me.Menu_Info.Image = My.Resources.Resources.menu_help1
        Me.Menu_Info.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Menu_Info.Name = "Menu_Info"
        Me.Menu_Info.Size = New System.Drawing.Size(61, 24)
        Me.Menu_Info.Text = "Help"
        Me.Menu_Info.ToolTipText = "Press F1 - Help for this form"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(168, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(236, 312)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(470, 12)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Select the sequence and Output either the DRARATIA (two per page) or the CIVA (one pe" &
    "r page) Flight Summary Sheet"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(168, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(10, 197)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(119, 12)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "DRARATIA: A5  2-up Landscape"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(168, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(28, 55)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(80, 12)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "CIVA:  A4 Portrait"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Txt_Penalties)
        Me.Panel1.Controls.Add(Me.HdrStrip_8)
        Me.Panel1.Controls.Add(Me.ComboSeq)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.Lab_Penalties)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Location = New System.Drawing.Point(475, 34)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(277, 264)
        Me.Panel1.TabIndex = 212
        '
        'HdrStrip_8
        '
        Me.HdrStrip_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HdrStrip_8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HdrStrip_8.ForeColor = System.Drawing.Color.White
        Me.HdrStrip_8.Location = New System.Drawing.Point(0, 0)
        Me.HdrStrip_8.Name = "HdrStrip_8"
        Me.HdrStrip_8.Size = New System.Drawing.Size(279, 23)
        Me.HdrStrip_8.TabIndex = 215
        Me.HdrStrip_8.Text = "   The Chief Judge's Flight Summary Sheet "
        Me.HdrStrip_8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OutputList
        '
        Me.OutputList.AutoSize = False
        Me.OutputList.BackColor = System.Drawing.Color.Honeydew
        Me.OutputList.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OutputList.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Output_Preview, Me.Output_Print, Me.OutputList_PrintDialog, Me.ToolStripSeparator1, Me.Output_PDF})
        Me.OutputList.Name = "CtxMenuOutput"
        Me.OutputList.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.OutputList.Size = New System.Drawing.Size(165, 97)
        '
        'Output_Preview
        '
        Me.Output_Preview.Image = CType(resources.GetObject("Output_Preview.Image"), System.Drawing.Image)
        Me.Output_Preview.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Output_Preview.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Output_Preview.Name = "Output_Preview"
        Me.Output_Preview.Size = New System.Drawing.Size(192, 22)
        Me.Output_Preview.Text = "DRARATIA FSS:   Preview"
        Me.Output_Preview.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Output_Print
        '
        Me.Output_Print.Image = My.Resources.Resources.btn_printer0
        Me.Output_Print.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Output_Print.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Output_Print.Name = "Output_Print"
        Me.Output_Print.Size = New System.Drawing.Size(192, 22)
        Me.Output_Print.Text = "    . . . .       :   Print"
        '
        'OutputList_PrintDialog
        '
        Me.OutputList_PrintDialog.Image = CType(resources.GetObject("OutputList_PrintDialog.Image"), System.Drawing.Image)
        Me.OutputList_PrintDialog.Name = "OutputList_PrintDialog"
        Me.OutputList_PrintDialog.Size = New System.Drawing.Size(192, 22)
        Me.OutputList_PrintDialog.Text = "    . . . .       :   Print dialog"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(161, 6)
        '
        'Output_PDF
        '
        Me.Output_PDF.Image = CType(resources.GetObject("Output_PDF.Image"), System.Drawing.Image)
        Me.Output_PDF.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Output_PDF.Name = "Output_PDF"
        Me.Output_PDF.Size = New System.Drawing.Size(192, 22)
        Me.Output_PDF.Text = "CIVA FSS   :   pdf"
        '
        'Btn_Output
        '
        Me.Btn_Output.ForeColor = System.Drawing.Color.DarkBlue
        Me.Btn_Output.Image = CType(resources.GetObject("Btn_Output.Image"), System.Drawing.Image)
        Me.Btn_Output.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_Output.Location = New System.Drawing.Point(120, 306)
        Me.Btn_Output.Name = "Btn_Output"
        Me.Btn_Output.Size = New System.Drawing.Size(91, 23)
        Me.Btn_Output.TabIndex = 571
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
        Me.Btn_CloseForm.Location = New System.Drawing.Point(9, 306)
        Me.Btn_CloseForm.Name = "Btn_CloseForm"
        Me.Btn_CloseForm.Size = New System.Drawing.Size(103, 23)
        Me.Btn_CloseForm.TabIndex = 574
        Me.Btn_CloseForm.Text = "Close the Form"
        Me.Btn_CloseForm.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Btn_CloseForm.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.SeaShell
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Location = New System.Drawing.Point(145, 35)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(317, 263)
        Me.Panel2.TabIndex = 575
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label14.Location = New System.Drawing.Point(15, 36)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(113, 13)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "Click Image to Review"
        '
        'Frm_FlightSummarySht
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(763, 335)
        Me.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Btn_CloseForm)
        Me.Controls.Add(Me.Btn_Output)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.PBox_DRARATIA_FSS)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.PBox_CIVA_FSS)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_FlightSummarySht"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "   DRARATIA or CIVA Flight Summary Sheets"
        CType(Me.PBox_DRARATIA_FSS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PBox_CIVA_FSS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.OutputList.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents PrintDocument1 As Printing.PrintDocument
    Friend WithEvents PrintDialog1 As PrintDialog
    Friend WithEvents ComboSeq As ComboBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Txt_Penalties As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Lab_Penalties As Label
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    Friend WithEvents ToolStripLogo As ToolStripMenuItem
    Friend WithEvents menu_useroptions As ToolStripMenuItem
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents OutputToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Menu_Preview As ToolStripMenuItem
    Friend WithEvents Menu_Print As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents Menu_Logo As ToolStripMenuItem
    Friend WithEvents UtilitiesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Menu_Defaults As ToolStripMenuItem
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents PBox_DRARATIA_FSS As PictureBox
    Friend WithEvents Label11 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents PBox_CIVA_FSS As PictureBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Menu_Info As ToolStripMenuItem
    Friend WithEvents Label13 As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents HdrStrip_8 As Label
    Friend WithEvents ToolStrip_Preview As ToolStripMenuItem
    Friend WithEvents ToolStrip_Print As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As ToolStripSeparator
    Friend WithEvents ToolStrip_Instructions As ToolStripMenuItem
    Friend WithEvents OutputList As ContextMenuStrip
    Friend WithEvents Output_Preview As ToolStripMenuItem
    Friend WithEvents Output_Print As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents Output_PDF As ToolStripMenuItem
    Friend WithEvents Btn_Output As Button
    Friend WithEvents Menu_PrintDialog As ToolStripMenuItem
    Friend WithEvents OutputList_PrintDialog As ToolStripMenuItem
    Friend WithEvents ToolStrip_PrintDialog As ToolStripMenuItem
    Friend WithEvents Timer_DropList As Timer
    Friend WithEvents Btn_CloseForm As Button
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Label14 As Label
End Class
