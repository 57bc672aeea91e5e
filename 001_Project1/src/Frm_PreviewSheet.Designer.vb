<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_PreviewSheet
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_PreviewSheet))
    Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
    Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
    Me.Btn_DownOne = New System.Windows.Forms.Button()
    Me.Btn_DownToLast = New System.Windows.Forms.Button()
    Me.Btn_UpOne = New System.Windows.Forms.Button()
    Me.Btn_UpToFirst = New System.Windows.Forms.Button()
    Me.Btn_Print = New System.Windows.Forms.Button()
    Me.PrintPrevCtrl = New System.Windows.Forms.PrintPreviewControl()
    Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
    Me.TS_PrintControl = New System.Windows.Forms.ToolStripMenuItem()
    Me.TS_LogoControl = New System.Windows.Forms.ToolStripMenuItem()
    Me.TS_PageSize = New System.Windows.Forms.ToolStripMenuItem()
    Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
    Me.TS_UserOptions = New System.Windows.Forms.ToolStripMenuItem()
    Me.TS_Logs = New System.Windows.Forms.ToolStripMenuItem()
    Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
    Me.TS_Help = New System.Windows.Forms.ToolStripMenuItem()
    Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
    Me.TS_Exit = New System.Windows.Forms.ToolStripMenuItem()
    Me.HelpPanel = New System.Windows.Forms.Panel()
    Me.PictureBox5 = New System.Windows.Forms.PictureBox()
    Me.PictureBox3 = New System.Windows.Forms.PictureBox()
    Me.PictureBox2 = New System.Windows.Forms.PictureBox()
    Me.PictureBox7 = New System.Windows.Forms.PictureBox()
    Me.PictureBox6 = New System.Windows.Forms.PictureBox()
    Me.PictureBox4 = New System.Windows.Forms.PictureBox()
    Me.PictureBox1 = New System.Windows.Forms.PictureBox()
    Me.Label3 = New System.Windows.Forms.Label()
    Me.Label8 = New System.Windows.Forms.Label()
    Me.Label7 = New System.Windows.Forms.Label()
    Me.Label6 = New System.Windows.Forms.Label()
    Me.Label4 = New System.Windows.Forms.Label()
    Me.Timer_AfterPrint = New System.Windows.Forms.Timer(Me.components)
    Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
    Me.Label1 = New System.Windows.Forms.Label()
    Me.Combo_Zoom = New System.Windows.Forms.ComboBox()
    Me.Lab_MaxPages = New System.Windows.Forms.Label()
    Me.Pan_Top = New System.Windows.Forms.Panel()
    Me.Pbx_Help = New System.Windows.Forms.PictureBox()
    Me.Timer_ZoomHandler = New System.Windows.Forms.Timer(Me.components)
    Me.ContextMenuStrip1.SuspendLayout
    Me.HelpPanel.SuspendLayout
    CType(Me.PictureBox5,System.ComponentModel.ISupportInitialize).BeginInit
    CType(Me.PictureBox3,System.ComponentModel.ISupportInitialize).BeginInit
    CType(Me.PictureBox2,System.ComponentModel.ISupportInitialize).BeginInit
    CType(Me.PictureBox7,System.ComponentModel.ISupportInitialize).BeginInit
    CType(Me.PictureBox6,System.ComponentModel.ISupportInitialize).BeginInit
    CType(Me.PictureBox4,System.ComponentModel.ISupportInitialize).BeginInit
    CType(Me.PictureBox1,System.ComponentModel.ISupportInitialize).BeginInit
    Me.Pan_Top.SuspendLayout
    CType(Me.Pbx_Help,System.ComponentModel.ISupportInitialize).BeginInit
    Me.SuspendLayout
    '
    'PrintDocument1
    '
    '
    'Btn_DownOne
    '
    Me.Btn_DownOne.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
    Me.Btn_DownOne.Cursor = System.Windows.Forms.Cursors.Hand
    Me.Btn_DownOne.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    Me.Btn_DownOne.ForeColor = System.Drawing.Color.DarkBlue
    Me.Btn_DownOne.Image = CType(resources.GetObject("Btn_DownOne.Image"),System.Drawing.Image)
    Me.Btn_DownOne.Location = New System.Drawing.Point(81, 3)
    Me.Btn_DownOne.Name = "Btn_DownOne"
    Me.Btn_DownOne.Size = New System.Drawing.Size(24, 24)
    Me.Btn_DownOne.TabIndex = 5
    Me.Btn_DownOne.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.ToolTip1.SetToolTip(Me.Btn_DownOne, "Down one page")
    Me.Btn_DownOne.UseVisualStyleBackColor = true
    '
    'Btn_DownToLast
    '
    Me.Btn_DownToLast.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
    Me.Btn_DownToLast.Cursor = System.Windows.Forms.Cursors.Hand
    Me.Btn_DownToLast.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    Me.Btn_DownToLast.ForeColor = System.Drawing.Color.DarkBlue
    Me.Btn_DownToLast.Image = CType(resources.GetObject("Btn_DownToLast.Image"),System.Drawing.Image)
    Me.Btn_DownToLast.Location = New System.Drawing.Point(135, 3)
    Me.Btn_DownToLast.Name = "Btn_DownToLast"
    Me.Btn_DownToLast.Size = New System.Drawing.Size(24, 24)
    Me.Btn_DownToLast.TabIndex = 5
    Me.Btn_DownToLast.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.ToolTip1.SetToolTip(Me.Btn_DownToLast, "Display last page")
    Me.Btn_DownToLast.UseVisualStyleBackColor = true
    '
    'Btn_UpOne
    '
    Me.Btn_UpOne.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
    Me.Btn_UpOne.Cursor = System.Windows.Forms.Cursors.Hand
    Me.Btn_UpOne.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    Me.Btn_UpOne.ForeColor = System.Drawing.Color.DarkBlue
    Me.Btn_UpOne.Image = CType(resources.GetObject("Btn_UpOne.Image"),System.Drawing.Image)
    Me.Btn_UpOne.Location = New System.Drawing.Point(106, 3)
    Me.Btn_UpOne.Name = "Btn_UpOne"
    Me.Btn_UpOne.Size = New System.Drawing.Size(24, 24)
    Me.Btn_UpOne.TabIndex = 5
    Me.Btn_UpOne.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.ToolTip1.SetToolTip(Me.Btn_UpOne, "Up one page")
    Me.Btn_UpOne.UseVisualStyleBackColor = true
    '
    'Btn_UpToFirst
    '
    Me.Btn_UpToFirst.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
    Me.Btn_UpToFirst.Cursor = System.Windows.Forms.Cursors.Hand
    Me.Btn_UpToFirst.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    Me.Btn_UpToFirst.ForeColor = System.Drawing.Color.DarkBlue
    Me.Btn_UpToFirst.Image = CType(resources.GetObject("Btn_UpToFirst.Image"),System.Drawing.Image)
    Me.Btn_UpToFirst.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.Btn_UpToFirst.Location = New System.Drawing.Point(160, 3)
    Me.Btn_UpToFirst.Name = "Btn_UpToFirst"
    Me.Btn_UpToFirst.Size = New System.Drawing.Size(24, 24)
    Me.Btn_UpToFirst.TabIndex = 5
    Me.Btn_UpToFirst.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.ToolTip1.SetToolTip(Me.Btn_UpToFirst, "Display first page")
    Me.Btn_UpToFirst.UseVisualStyleBackColor = true
    '
    'Btn_Print
    '
    Me.Btn_Print.BackColor = System.Drawing.Color.FromArgb(CType(CType(250,Byte),Integer), CType(CType(252,Byte),Integer), CType(CType(250,Byte),Integer))
    Me.Btn_Print.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
    Me.Btn_Print.Image = CType(resources.GetObject("Btn_Print.Image"),System.Drawing.Image)
    Me.Btn_Print.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.Btn_Print.Location = New System.Drawing.Point(300, 3)
    Me.Btn_Print.Name = "Btn_Print"
    Me.Btn_Print.Size = New System.Drawing.Size(116, 24)
    Me.Btn_Print.TabIndex = 111
    Me.Btn_Print.Text = "Output and Close"
    Me.Btn_Print.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.ToolTip1.SetToolTip(Me.Btn_Print, "Open the Windows Print Selector"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Form, select a Printer for Output"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"and then close the Preview"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10))
    Me.Btn_Print.UseVisualStyleBackColor = true
    '
    'PrintPrevCtrl
    '
    Me.PrintPrevCtrl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left)  _
                Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
    Me.PrintPrevCtrl.AutoZoom = false
    Me.PrintPrevCtrl.BackColor = System.Drawing.Color.FromArgb(CType(CType(105,Byte),Integer), CType(CType(100,Byte),Integer), CType(CType(151,Byte),Integer))
    Me.PrintPrevCtrl.ContextMenuStrip = Me.ContextMenuStrip1
    Me.PrintPrevCtrl.Document = Me.PrintDocument1
    Me.PrintPrevCtrl.Location = New System.Drawing.Point(-2, 32)
    Me.PrintPrevCtrl.Margin = New System.Windows.Forms.Padding(0)
    Me.PrintPrevCtrl.Name = "PrintPrevCtrl"
    Me.PrintPrevCtrl.Size = New System.Drawing.Size(550, 762)
    Me.PrintPrevCtrl.TabIndex = 1
    Me.PrintPrevCtrl.UseAntiAlias = true
    Me.PrintPrevCtrl.Zoom = 0.6612489307100086R
    '
    'ContextMenuStrip1
    '
    Me.ContextMenuStrip1.BackColor = System.Drawing.Color.PapayaWhip
    Me.ContextMenuStrip1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TS_PrintControl, Me.TS_LogoControl, Me.TS_PageSize, Me.ToolStripSeparator1, Me.TS_UserOptions, Me.TS_Logs, Me.ToolStripSeparator3, Me.TS_Help, Me.ToolStripSeparator2, Me.TS_Exit})
    Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
    Me.ContextMenuStrip1.ShowImageMargin = false
    Me.ContextMenuStrip1.Size = New System.Drawing.Size(231, 198)
    '
    'TS_PrintControl
    '
    Me.TS_PrintControl.Name = "TS_PrintControl"
    Me.TS_PrintControl.Size = New System.Drawing.Size(230, 22)
    Me.TS_PrintControl.Text = "Open the Windows printer control form"
    '
    'TS_LogoControl
    '
    Me.TS_LogoControl.Name = "TS_LogoControl"
    Me.TS_LogoControl.Size = New System.Drawing.Size(230, 22)
    Me.TS_LogoControl.Text = "Edit or change the displayed Logo"
    '
    'TS_PageSize
    '
    Me.TS_PageSize.Name = "TS_PageSize"
    Me.TS_PageSize.Size = New System.Drawing.Size(230, 22)
    Me.TS_PageSize.Text = "Print page size and margins"
    '
    'ToolStripSeparator1
    '
    Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
    Me.ToolStripSeparator1.Size = New System.Drawing.Size(227, 6)
    '
    'TS_UserOptions
    '
    Me.TS_UserOptions.Name = "TS_UserOptions"
    Me.TS_UserOptions.Size = New System.Drawing.Size(230, 22)
    Me.TS_UserOptions.Text = "Contest settings and defaults"
    '
    'TS_Logs
    '
    Me.TS_Logs.Name = "TS_Logs"
    Me.TS_Logs.Size = New System.Drawing.Size(230, 22)
    Me.TS_Logs.Text = "Raw / FairPlay processing Logs"
    '
    'ToolStripSeparator3
    '
    Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
    Me.ToolStripSeparator3.Size = New System.Drawing.Size(227, 6)
    '
    'TS_Help
    '
    Me.TS_Help.Name = "TS_Help"
    Me.TS_Help.Size = New System.Drawing.Size(230, 22)
    Me.TS_Help.Text = "DRARATIA - Help System"
    '
    'ToolStripSeparator2
    '
    Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
    Me.ToolStripSeparator2.Size = New System.Drawing.Size(227, 6)
    '
    'TS_Exit
    '
    Me.TS_Exit.Name = "TS_Exit"
    Me.TS_Exit.Size = New System.Drawing.Size(230, 22)
    Me.TS_Exit.Text = "Close the Preview and Exit"
    '
    'HelpPanel
    '
    Me.HelpPanel.BackColor = System.Drawing.Color.SeaShell
    Me.HelpPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.HelpPanel.Controls.Add(Me.PictureBox5)
    Me.HelpPanel.Controls.Add(Me.PictureBox3)
    Me.HelpPanel.Controls.Add(Me.PictureBox2)
    Me.HelpPanel.Controls.Add(Me.PictureBox7)
    Me.HelpPanel.Controls.Add(Me.PictureBox6)
    Me.HelpPanel.Controls.Add(Me.PictureBox4)
    Me.HelpPanel.Controls.Add(Me.PictureBox1)
    Me.HelpPanel.Controls.Add(Me.Label3)
    Me.HelpPanel.Controls.Add(Me.Label8)
    Me.HelpPanel.Controls.Add(Me.Label7)
    Me.HelpPanel.Controls.Add(Me.Label6)
    Me.HelpPanel.Controls.Add(Me.Label4)
    Me.HelpPanel.Location = New System.Drawing.Point(212, 73)
    Me.HelpPanel.Name = "HelpPanel"
    Me.HelpPanel.Size = New System.Drawing.Size(276, 219)
    Me.HelpPanel.TabIndex = 8
    '
    'PictureBox5
    '
    Me.PictureBox5.BackColor = System.Drawing.Color.SeaShell
    Me.PictureBox5.BackgroundImage = CType(resources.GetObject("PictureBox5.BackgroundImage"),System.Drawing.Image)
    Me.PictureBox5.Location = New System.Drawing.Point(166, 125)
    Me.PictureBox5.Name = "PictureBox5"
    Me.PictureBox5.Size = New System.Drawing.Size(40, 32)
    Me.PictureBox5.TabIndex = 8
    Me.PictureBox5.TabStop = false
    '
    'PictureBox3
    '
    Me.PictureBox3.BackColor = System.Drawing.Color.SeaShell
    Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"),System.Drawing.Image)
    Me.PictureBox3.Location = New System.Drawing.Point(200, 169)
    Me.PictureBox3.Name = "PictureBox3"
    Me.PictureBox3.Size = New System.Drawing.Size(70, 16)
    Me.PictureBox3.TabIndex = 6
    Me.PictureBox3.TabStop = false
    '
    'PictureBox2
    '
    Me.PictureBox2.BackColor = System.Drawing.Color.SeaShell
    Me.PictureBox2.BackgroundImage = CType(resources.GetObject("PictureBox2.BackgroundImage"),System.Drawing.Image)
    Me.PictureBox2.Location = New System.Drawing.Point(222, 73)
    Me.PictureBox2.Name = "PictureBox2"
    Me.PictureBox2.Size = New System.Drawing.Size(33, 90)
    Me.PictureBox2.TabIndex = 5
    Me.PictureBox2.TabStop = false
    '
    'PictureBox7
    '
    Me.PictureBox7.BackColor = System.Drawing.Color.SeaShell
    Me.PictureBox7.BackgroundImage = CType(resources.GetObject("PictureBox7.BackgroundImage"),System.Drawing.Image)
    Me.PictureBox7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
    Me.PictureBox7.ErrorImage = Nothing
    Me.PictureBox7.InitialImage = Nothing
    Me.PictureBox7.Location = New System.Drawing.Point(240, 48)
    Me.PictureBox7.Name = "PictureBox7"
    Me.PictureBox7.Size = New System.Drawing.Size(16, 16)
    Me.PictureBox7.TabIndex = 4
    Me.PictureBox7.TabStop = false
    '
    'PictureBox6
    '
    Me.PictureBox6.BackColor = System.Drawing.Color.SeaShell
    Me.PictureBox6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
    Me.PictureBox6.ErrorImage = Nothing
    Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"),System.Drawing.Image)
    Me.PictureBox6.InitialImage = Nothing
    Me.PictureBox6.Location = New System.Drawing.Point(222, 49)
    Me.PictureBox6.Name = "PictureBox6"
    Me.PictureBox6.Size = New System.Drawing.Size(16, 16)
    Me.PictureBox6.TabIndex = 4
    Me.PictureBox6.TabStop = false
    '
    'PictureBox4
    '
    Me.PictureBox4.BackColor = System.Drawing.Color.SeaShell
    Me.PictureBox4.BackgroundImage = CType(resources.GetObject("PictureBox4.BackgroundImage"),System.Drawing.Image)
    Me.PictureBox4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
    Me.PictureBox4.Location = New System.Drawing.Point(240, 29)
    Me.PictureBox4.Name = "PictureBox4"
    Me.PictureBox4.Size = New System.Drawing.Size(16, 16)
    Me.PictureBox4.TabIndex = 4
    Me.PictureBox4.TabStop = false
    '
    'PictureBox1
    '
    Me.PictureBox1.BackColor = System.Drawing.Color.SeaShell
    Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"),System.Drawing.Image)
    Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
    Me.PictureBox1.Location = New System.Drawing.Point(222, 30)
    Me.PictureBox1.Name = "PictureBox1"
    Me.PictureBox1.Size = New System.Drawing.Size(16, 16)
    Me.PictureBox1.TabIndex = 4
    Me.PictureBox1.TabStop = false
    '
    'Label3
    '
    Me.Label3.AutoSize = true
    Me.Label3.BackColor = System.Drawing.Color.SeaShell
    Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label3.Location = New System.Drawing.Point(11, 10)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.Size(164, 16)
    Me.Label3.TabIndex = 3
    Me.Label3.Text = "The DRARATIA Output Preview"
    '
    'Label8
    '
    Me.Label8.AutoSize = true
    Me.Label8.BackColor = System.Drawing.Color.SeaShell
    Me.Label8.Location = New System.Drawing.Point(11, 107)
    Me.Label8.Name = "Label8"
    Me.Label8.Size = New System.Drawing.Size(186, 52)
    Me.Label8.TabIndex = 3
    Me.Label8.Text = "●  Double-click the top of the Preview"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"     window to enlarge it to full"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"     screen, an"& _
        "d again to return"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"     it back to the original size"
    '
    'Label7
    '
    Me.Label7.AutoSize = true
    Me.Label7.BackColor = System.Drawing.Color.SeaShell
    Me.Label7.Location = New System.Drawing.Point(11, 167)
    Me.Label7.Name = "Label7"
    Me.Label7.Size = New System.Drawing.Size(179, 39)
    Me.Label7.TabIndex = 3
    Me.Label7.Text = "●  Open the Windows Print Control"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"      system, select a printer to Output"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"      all pages and close this Preview"
    '
    'Label6
    '
    Me.Label6.AutoSize = true
    Me.Label6.BackColor = System.Drawing.Color.SeaShell
    Me.Label6.Location = New System.Drawing.Point(11, 33)
    Me.Label6.Name = "Label6"
    Me.Label6.Size = New System.Drawing.Size(201, 26)
    Me.Label6.TabIndex = 3
    Me.Label6.Text = "●  Flip to the next page down / page up -"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"          Displa"& _
        "y the last Page / first Page  -"
    '
    'Label4
    '
    Me.Label4.AutoSize = true
    Me.Label4.BackColor = System.Drawing.Color.SeaShell
    Me.Label4.Location = New System.Drawing.Point(11, 73)
    Me.Label4.Name = "Label4"
    Me.Label4.Size = New System.Drawing.Size(195, 26)
    Me.Label4.TabIndex = 3
    Me.Label4.Text = "●  Select from the Zoom list or enter a"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"     zoom number"& _
        " to set the exact zoom -"
    '
    'Timer_AfterPrint
    '
    '
    'PrintDialog1
    '
    Me.PrintDialog1.UseEXDialog = true
    '
    'Label1
    '
    Me.Label1.AutoSize = true
    Me.Label1.ForeColor = System.Drawing.Color.DarkBlue
    Me.Label1.Location = New System.Drawing.Point(196, 8)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(45, 13)
    Me.Label1.TabIndex = 3
    Me.Label1.Text = "Zoom %"
    '
    'Combo_Zoom
    '
    Me.Combo_Zoom.DropDownWidth = 15
    Me.Combo_Zoom.FormattingEnabled = true
    Me.Combo_Zoom.Location = New System.Drawing.Point(240, 4)
    Me.Combo_Zoom.MaxDropDownItems = 15
    Me.Combo_Zoom.MaxLength = 5
    Me.Combo_Zoom.Name = "Combo_Zoom"
    Me.Combo_Zoom.Size = New System.Drawing.Size(44, 21)
    Me.Combo_Zoom.TabIndex = 2
    '
    'Lab_MaxPages
    '
    Me.Lab_MaxPages.AutoSize = true
    Me.Lab_MaxPages.BackColor = System.Drawing.Color.Transparent
    Me.Lab_MaxPages.ForeColor = System.Drawing.Color.DarkBlue
    Me.Lab_MaxPages.Location = New System.Drawing.Point(8, 8)
    Me.Lab_MaxPages.Name = "Lab_MaxPages"
    Me.Lab_MaxPages.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.Lab_MaxPages.Size = New System.Drawing.Size(68, 13)
    Me.Lab_MaxPages.TabIndex = 6
    Me.Lab_MaxPages.Text = "Page ? of ??"
    '
    'Pan_Top
    '
    Me.Pan_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(250,Byte),Integer), CType(CType(252,Byte),Integer), CType(CType(250,Byte),Integer))
    Me.Pan_Top.ContextMenuStrip = Me.ContextMenuStrip1
    Me.Pan_Top.Controls.Add(Me.Pbx_Help)
    Me.Pan_Top.Controls.Add(Me.Btn_UpToFirst)
    Me.Pan_Top.Controls.Add(Me.Btn_UpOne)
    Me.Pan_Top.Controls.Add(Me.Btn_DownToLast)
    Me.Pan_Top.Controls.Add(Me.Btn_DownOne)
    Me.Pan_Top.Controls.Add(Me.Lab_MaxPages)
    Me.Pan_Top.Controls.Add(Me.Btn_Print)
    Me.Pan_Top.Controls.Add(Me.Combo_Zoom)
    Me.Pan_Top.Controls.Add(Me.Label1)
    Me.Pan_Top.Location = New System.Drawing.Point(-2, -1)
    Me.Pan_Top.Name = "Pan_Top"
    Me.Pan_Top.Size = New System.Drawing.Size(550, 30)
    Me.Pan_Top.TabIndex = 7
    '
    'Pbx_Help
    '
    Me.Pbx_Help.BackgroundImage = CType(resources.GetObject("Pbx_Help.BackgroundImage"),System.Drawing.Image)
    Me.Pbx_Help.Cursor = System.Windows.Forms.Cursors.Hand
    Me.Pbx_Help.Location = New System.Drawing.Point(435, 3)
    Me.Pbx_Help.Name = "Pbx_Help"
    Me.Pbx_Help.Size = New System.Drawing.Size(23, 23)
    Me.Pbx_Help.TabIndex = 576
    Me.Pbx_Help.TabStop = false
    '
    'Timer_ZoomHandler
    '
    '
    'Frm_PreviewSheet
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.AutoScrollMargin = New System.Drawing.Size(0, 20)
    Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(105,Byte),Integer), CType(CType(100,Byte),Integer), CType(CType(151,Byte),Integer))
    Me.ClientSize = New System.Drawing.Size(548, 793)
    Me.ContextMenuStrip = Me.ContextMenuStrip1
    Me.Controls.Add(Me.HelpPanel)
    Me.Controls.Add(Me.Pan_Top)
    Me.Controls.Add(Me.PrintPrevCtrl)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
    Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
    Me.KeyPreview = true
    Me.MinimizeBox = false
    Me.MinimumSize = New System.Drawing.Size(344, 527)
    Me.Name = "Frm_PreviewSheet"
    Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
    Me.Text = "   DRARATIA Print Preview  . . .                      Use the right-click menu!"
    Me.ContextMenuStrip1.ResumeLayout(false)
    Me.HelpPanel.ResumeLayout(false)
    Me.HelpPanel.PerformLayout
    CType(Me.PictureBox5,System.ComponentModel.ISupportInitialize).EndInit
    CType(Me.PictureBox3,System.ComponentModel.ISupportInitialize).EndInit
    CType(Me.PictureBox2,System.ComponentModel.ISupportInitialize).EndInit
    CType(Me.PictureBox7,System.ComponentModel.ISupportInitialize).EndInit
    CType(Me.PictureBox6,System.ComponentModel.ISupportInitialize).EndInit
    CType(Me.PictureBox4,System.ComponentModel.ISupportInitialize).EndInit
    CType(Me.PictureBox1,System.ComponentModel.ISupportInitialize).EndInit
    Me.Pan_Top.ResumeLayout(false)
    Me.Pan_Top.PerformLayout
    CType(Me.Pbx_Help,System.ComponentModel.ISupportInitialize).EndInit
    Me.ResumeLayout(false)

End Sub
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents PrintPrevCtrl As System.Windows.Forms.PrintPreviewControl
    Friend WithEvents HelpPanel As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Timer_AfterPrint As System.Windows.Forms.Timer
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TS_PageSize As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TS_UserOptions As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TS_Help As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TS_Exit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TS_PrintControl As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TS_Logs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Combo_Zoom As System.Windows.Forms.ComboBox
    Friend WithEvents Btn_Print As System.Windows.Forms.Button
    Friend WithEvents Lab_MaxPages As System.Windows.Forms.Label
    Friend WithEvents Btn_DownOne As System.Windows.Forms.Button
    Friend WithEvents Btn_DownToLast As System.Windows.Forms.Button
    Friend WithEvents Btn_UpOne As System.Windows.Forms.Button
    Friend WithEvents Btn_UpToFirst As System.Windows.Forms.Button
    Friend WithEvents Pan_Top As System.Windows.Forms.Panel
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents Pbx_Help As System.Windows.Forms.PictureBox
    Friend WithEvents Timer_ZoomHandler As System.Windows.Forms.Timer
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents TS_LogoControl As System.Windows.Forms.ToolStripMenuItem
End Class
