<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_LogoControl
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_LogoControl))
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Btn_Margins = New System.Windows.Forms.Button()
        Me.Pan_Vline = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Pan_Hline = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Rad_LogoON = New System.Windows.Forms.RadioButton()
        Me.Rad_LogoOFF = New System.Windows.Forms.RadioButton()
        Me.TrackBar1 = New System.Windows.Forms.TrackBar()
        Me.Lab_NotPrinted = New System.Windows.Forms.Label()
        Me.Pbox_Logo = New System.Windows.Forms.PictureBox()
        Me.Lab_LogoPath = New System.Windows.Forms.Label()
        Me.Lab_LogoSize = New System.Windows.Forms.Label()
        Me.Lab_Margins = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Btn_Browse = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBox_Page = New System.Windows.Forms.PictureBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Btn_CloseForm = New System.Windows.Forms.Button()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Margins = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Defaults = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_LogoOnOff = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Info = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.HdrStrip_18 = New System.Windows.Forms.Label()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStrip_Margins = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_LogoOnOff = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStrip_Instructions = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_Defaults = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveList = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Menu_SaveStay = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_SaveExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_DiscardExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer_DropList = New System.Windows.Forms.Timer(Me.components)
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pbox_Logo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Page, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SaveList.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(15, 224)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(83, 12)
        Me.Label9.TabIndex = 5
        Me.Label9.Text = "Image width in mm"
        '
        'Btn_Margins
        '
        Me.Btn_Margins.BackgroundImage = CType(resources.GetObject("Btn_Margins.BackgroundImage"), System.Drawing.Image)
        Me.Btn_Margins.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_Margins.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_Margins.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Margins.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn_Margins.Location = New System.Drawing.Point(174, 352)
        Me.Btn_Margins.Name = "Btn_Margins"
        Me.Btn_Margins.Size = New System.Drawing.Size(96, 23)
        Me.Btn_Margins.TabIndex = 101
        Me.Btn_Margins.Text = "Page margins"
        Me.Btn_Margins.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Btn_Margins, "Revise the page margins")
        Me.Btn_Margins.UseVisualStyleBackColor = True
        '
        'Pan_Vline
        '
        Me.Pan_Vline.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Pan_Vline.Location = New System.Drawing.Point(452, 127)
        Me.Pan_Vline.Name = "Pan_Vline"
        Me.Pan_Vline.Size = New System.Drawing.Size(1, 130)
        Me.Pan_Vline.TabIndex = 2
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(193, 210)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(15, 12)
        Me.Label8.TabIndex = 5
        Me.Label8.Text = "60"
        '
        'Pan_Hline
        '
        Me.Pan_Hline.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Pan_Hline.Location = New System.Drawing.Point(289, 143)
        Me.Pan_Hline.Name = "Pan_Hline"
        Me.Pan_Hline.Size = New System.Drawing.Size(180, 1)
        Me.Pan_Hline.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(157, 210)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(15, 12)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "50"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(122, 210)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(15, 12)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "40"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(86, 210)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(15, 12)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "30"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(51, 210)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(15, 12)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "20"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(15, 210)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(15, 12)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "10"
        '
        'Rad_LogoON
        '
        Me.Rad_LogoON.AutoSize = True
        Me.Rad_LogoON.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rad_LogoON.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Rad_LogoON.Location = New System.Drawing.Point(16, 249)
        Me.Rad_LogoON.Name = "Rad_LogoON"
        Me.Rad_LogoON.Size = New System.Drawing.Size(87, 17)
        Me.Rad_LogoON.TabIndex = 57
        Me.Rad_LogoON.TabStop = True
        Me.Rad_LogoON.Text = "Print the logo"
        Me.ToolTip1.SetToolTip(Me.Rad_LogoON, "This logo will be printed at the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "top-right corner of all report pages")
        Me.Rad_LogoON.UseVisualStyleBackColor = True
        '
        'Rad_LogoOFF
        '
        Me.Rad_LogoOFF.AutoSize = True
        Me.Rad_LogoOFF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rad_LogoOFF.ForeColor = System.Drawing.Color.DarkRed
        Me.Rad_LogoOFF.Location = New System.Drawing.Point(110, 249)
        Me.Rad_LogoOFF.Name = "Rad_LogoOFF"
        Me.Rad_LogoOFF.Size = New System.Drawing.Size(121, 17)
        Me.Rad_LogoOFF.TabIndex = 57
        Me.Rad_LogoOFF.TabStop = True
        Me.Rad_LogoOFF.Text = "Do not print the logo"
        Me.ToolTip1.SetToolTip(Me.Rad_LogoOFF, "The logo will not be" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "printed on your report pages")
        Me.Rad_LogoOFF.UseVisualStyleBackColor = True
        '
        'TrackBar1
        '
        Me.TrackBar1.LargeChange = 25
        Me.TrackBar1.Location = New System.Drawing.Point(9, 183)
        Me.TrackBar1.Maximum = 150
        Me.TrackBar1.Minimum = 25
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Size = New System.Drawing.Size(205, 45)
        Me.TrackBar1.SmallChange = 5
        Me.TrackBar1.TabIndex = 100
        Me.TrackBar1.TickFrequency = 5
        Me.ToolTip1.SetToolTip(Me.TrackBar1, "The slider adjusts the logo size to fit completely" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "within a squ" &
        "are of the given pixel dimensions")
        Me.TrackBar1.Value = 75
        '
        'Lab_NotPrinted
        '
        Me.Lab_NotPrinted.BackColor = System.Drawing.Color.Red
        Me.Lab_NotPrinted.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lab_NotPrinted.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_NotPrinted.ForeColor = System.Drawing.Color.White
        Me.Lab_NotPrinted.Location = New System.Drawing.Point(253, 243)
        Me.Lab_NotPrinted.Name = "Lab_NotPrinted"
        Me.Lab_NotPrinted.Size = New System.Drawing.Size(86, 39)
        Me.Lab_NotPrinted.TabIndex = 5
        Me.Lab_NotPrinted.Text = "Logo will not be printed"
        Me.Lab_NotPrinted.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pbox_Logo
        '
        Me.Pbox_Logo.BackColor = System.Drawing.Color.White
        Me.Pbox_Logo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Pbox_Logo.Location = New System.Drawing.Point(353, 143)
        Me.Pbox_Logo.Name = "Pbox_Logo"
        Me.Pbox_Logo.Size = New System.Drawing.Size(100, 100)
        Me.Pbox_Logo.TabIndex = 6
        Me.Pbox_Logo.TabStop = False
        '
        'Lab_LogoPath
        '
        Me.Lab_LogoPath.AutoEllipsis = True
        Me.Lab_LogoPath.BackColor = System.Drawing.Color.Ivory
        Me.Lab_LogoPath.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lab_LogoPath.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_LogoPath.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_LogoPath.Location = New System.Drawing.Point(10, 62)
        Me.Lab_LogoPath.Name = "Lab_LogoPath"
        Me.Lab_LogoPath.Size = New System.Drawing.Size(481, 34)
        Me.Lab_LogoPath.TabIndex = 4
        Me.Lab_LogoPath.Text = "Set the logo file location ..."
        Me.Lab_LogoPath.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lab_LogoSize
        '
        Me.Lab_LogoSize.AutoSize = True
        Me.Lab_LogoSize.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_LogoSize.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_LogoSize.Location = New System.Drawing.Point(14, 165)
        Me.Lab_LogoSize.Name = "Lab_LogoSize"
        Me.Lab_LogoSize.Size = New System.Drawing.Size(176, 13)
        Me.Lab_LogoSize.TabIndex = 5
        Me.Lab_LogoSize.Text = "Printed logo size will be: 12 x 34 mm"
        '
        'Lab_Margins
        '
        Me.Lab_Margins.AutoSize = True
        Me.Lab_Margins.BackColor = System.Drawing.Color.Transparent
        Me.Lab_Margins.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_Margins.ForeColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(168, Byte), Integer))
        Me.Lab_Margins.Location = New System.Drawing.Point(292, 104)
        Me.Lab_Margins.Name = "Lab_Margins"
        Me.Lab_Margins.Size = New System.Drawing.Size(160, 12)
        Me.Lab_Margins.TabIndex = 5
        Me.Lab_Margins.Text = "Page margins:  top 12mm, right 34mm"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(14, 125)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(201, 26)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Here's how your logo will appear on each" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "report page, at the top/right margi" &
    "n -"
        '
        'Btn_Browse
        '
        Me.Btn_Browse.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_Browse.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Browse.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn_Browse.Location = New System.Drawing.Point(427, 37)
        Me.Btn_Browse.Name = "Btn_Browse"
        Me.Btn_Browse.Size = New System.Drawing.Size(62, 21)
        Me.Btn_Browse.TabIndex = 3
        Me.Btn_Browse.Text = "Browse ..."
        Me.ToolTip1.SetToolTip(Me.Btn_Browse, "Locate and set the desired logo file")
        Me.Btn_Browse.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(13, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(408, 28)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "You can specify any graphic image or photo from computer to be printed as a logo " &
    "at the top-right corner on each report page"
        '
        'PictureBox_Page
        '
        Me.PictureBox_Page.BackgroundImage = CType(resources.GetObject("PictureBox_Page.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox_Page.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox_Page.Location = New System.Drawing.Point(245, 120)
        Me.PictureBox_Page.Name = "PictureBox_Page"
        Me.PictureBox_Page.Size = New System.Drawing.Size(244, 168)
        Me.PictureBox_Page.TabIndex = 6
        Me.PictureBox_Page.TabStop = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Btn_CloseForm
        '
        Me.Btn_CloseForm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn_CloseForm.Image = CType(resources.GetObject("Btn_CloseForm.Image"), System.Drawing.Image)
        Me.Btn_CloseForm.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Btn_CloseForm.Location = New System.Drawing.Point(9, 352)
        Me.Btn_CloseForm.Name = "Btn_CloseForm"
        Me.Btn_CloseForm.Size = New System.Drawing.Size(120, 23)
        Me.Btn_CloseForm.TabIndex = 579
        Me.Btn_CloseForm.Text = "Save • Stay / Exit"
        Me.Btn_CloseForm.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Btn_CloseForm, "Save all changes and go" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "back to the Main Form")
        Me.Btn_CloseForm.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.Menu_Info})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(514, 28)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_Margins, Me.Menu_Defaults, Me.ToolStripSeparator1, Me.Menu_LogoOnOff})
        Me.ToolStripMenuItem1.Image = My.Resources.Resources.menu_toolbox1
        Me.ToolStripMenuItem1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(72, 24)
        Me.ToolStripMenuItem1.Text = "Toolbox"
        '
        'Menu_Margins
        '
        Me.Menu_Margins.Image = CType(resources.GetObject("Menu_Margins.Image"), System.Drawing.Image)
        Me.Menu_Margins.Name = "Menu_Margins"
        Me.Menu_Margins.Size = New System.Drawing.Size(263, 22)
        Me.Menu_Margins.Text = "Print page size and margins"
        '
        'Menu_Defaults
        '
        Me.Menu_Defaults.Image = CType(resources.GetObject("Menu_Defaults.Image"), System.Drawing.Image)
        Me.Menu_Defaults.Name = "Menu_Defaults"
        Me.Menu_Defaults.Size = New System.Drawing.Size(263, 22)
        Me.Menu_Defaults.Text = "Settings and Defaults in this Contest File"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(260, 6)
        '
        'Menu_LogoOnOff
        '
        Me.Menu_LogoOnOff.Name = "Menu_LogoOnOff"
        Me.Menu_LogoOnOff.Size = New System.Drawing.Size(263, 22)
        Me.Menu_LogoOnOff.Text = "Logo printing on - click to turn off"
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
        Me.Panel1.Controls.Add(Me.Lab_NotPrinted)
        Me.Panel1.Controls.Add(Me.HdrStrip_18)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.Btn_Browse)
        Me.Panel1.Controls.Add(Me.Pan_Vline)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.Lab_Margins)
        Me.Panel1.Controls.Add(Me.Pan_Hline)
        Me.Panel1.Controls.Add(Me.Lab_LogoSize)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Lab_LogoPath)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Pbox_Logo)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.TrackBar1)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Rad_LogoOFF)
        Me.Panel1.Controls.Add(Me.Rad_LogoON)
        Me.Panel1.Controls.Add(Me.PictureBox_Page)
        Me.Panel1.Location = New System.Drawing.Point(9, 37)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(496, 309)
        Me.Panel1.TabIndex = 2
        '
        'HdrStrip_18
        '
        Me.HdrStrip_18.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HdrStrip_18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HdrStrip_18.ForeColor = System.Drawing.Color.White
        Me.HdrStrip_18.Location = New System.Drawing.Point(0, 0)
        Me.HdrStrip_18.Name = "HdrStrip_18"
        Me.HdrStrip_18.Size = New System.Drawing.Size(496, 23)
        Me.HdrStrip_18.TabIndex = 544
        Me.HdrStrip_18.Text = "   Logo image path, size and print status:"
        Me.HdrStrip_18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.BackColor = System.Drawing.Color.Honeydew
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStrip_Margins, Me.ToolStrip_LogoOnOff, Me.ToolStripSeparator2, Me.ToolStrip_Instructions, Me.ToolStrip_Defaults})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(256, 98)
        '
        'ToolStrip_Margins
        '
        Me.ToolStrip_Margins.Name = "ToolStrip_Margins"
        Me.ToolStrip_Margins.Size = New System.Drawing.Size(255, 22)
        Me.ToolStrip_Margins.Text = "Print page size and margins"
        '
        'ToolStrip_LogoOnOff
        '
        Me.ToolStrip_LogoOnOff.Name = "ToolStrip_LogoOnOff"
        Me.ToolStrip_LogoOnOff.Size = New System.Drawing.Size(255, 22)
        Me.ToolStrip_LogoOnOff.Text = "Logo printing on - click to turn off"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(252, 6)
        '
        'ToolStrip_Instructions
        '
        Me.ToolStrip_Instructions.Name = "ToolStrip_Instructions"
        Me.ToolStrip_Instructions.Size = New System.Drawing.Size(255, 22)
        Me.ToolStrip_Instructions.Text = "Instructions for this form"
        '
        'ToolStrip_Defaults
        '
        Me.ToolStrip_Defaults.Name = "ToolStrip_Defaults"
        Me.ToolStrip_Defaults.Size = New System.Drawing.Size(255, 22)
        Me.ToolStrip_Defaults.Text = "Contest settings and defaults"
        '
        'SaveList
        '
        Me.SaveList.AutoSize = False
        Me.SaveList.BackColor = System.Drawing.Color.Honeydew
        Me.SaveList.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_SaveStay, Me.Menu_SaveExit, Me.ToolStripSeparator11, Me.Menu_DiscardExit})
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
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(163, 6)
        '
        'Menu_DiscardExit
        '
        Me.Menu_DiscardExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Menu_DiscardExit.Image = CType(resources.GetObject("Menu_DiscardExit.Image"), System.Drawing.Image)
        Me.Menu_DiscardExit.Name = "Menu_DiscardExit"
        Me.Menu_DiscardExit.Size = New System.Drawing.Size(195, 22)
        Me.Menu_DiscardExit.Text = "Discard changes and Exit"
        '
        'Timer_DropList
        '
        '
        'Frm_LogoControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(514, 381)
        Me.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Controls.Add(Me.Btn_CloseForm)
        Me.Controls.Add(Me.Btn_Margins)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_LogoControl"
        Me.Text = "  Add a logo to your printed Report pages"
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pbox_Logo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Page, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.SaveList.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents Lab_LogoPath As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Btn_Browse As Button
    Friend WithEvents Pbox_Logo As PictureBox
    Friend WithEvents PictureBox_Page As PictureBox
    Friend WithEvents Rad_LogoON As RadioButton
    Friend WithEvents Rad_LogoOFF As RadioButton
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents TrackBar1 As TrackBar
    Friend WithEvents Label4 As Label
    Friend WithEvents Lab_LogoSize As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Lab_Margins As Label
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents ToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents Menu_Margins As ToolStripMenuItem
    Friend WithEvents Menu_Defaults As ToolStripMenuItem
    Friend WithEvents Menu_LogoOnOff As ToolStripMenuItem
    Friend WithEvents Menu_Info As ToolStripMenuItem
    Friend WithEvents Pan_Vline As Panel
    Friend WithEvents Pan_Hline As Panel
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents Lab_NotPrinted As Label
    Friend WithEvents Btn_Margins As Button
    Friend WithEvents Label9 As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents HdrStrip_18 As Label
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    Friend WithEvents ToolStrip_Margins As ToolStripMenuItem
    Friend WithEvents ToolStrip_Defaults As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents ToolStrip_LogoOnOff As ToolStripMenuItem
    Friend WithEvents ToolStrip_Instructions As ToolStripMenuItem
    Friend WithEvents Btn_CloseForm As Button
    Friend WithEvents SaveList As ContextMenuStrip
    Friend WithEvents Menu_SaveStay As ToolStripMenuItem
    Friend WithEvents Menu_SaveExit As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As ToolStripSeparator
    Friend WithEvents Menu_DiscardExit As ToolStripMenuItem
    Friend WithEvents Timer_DropList As Timer
End Class
