<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_KeyPersonnel
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_KeyPersonnel))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.Txt_Key01 = New System.Windows.Forms.TextBox
		Me.Txt_Key06 = New System.Windows.Forms.TextBox
		Me.Txt_Key02 = New System.Windows.Forms.TextBox
		Me.Txt_Key03 = New System.Windows.Forms.TextBox
		Me.Txt_Key04 = New System.Windows.Forms.TextBox
		Me.Txt_Key05 = New System.Windows.Forms.TextBox
		Me.Btn_LinkPhoto = New System.Windows.Forms.Button
		Me.Txt_Key18 = New System.Windows.Forms.TextBox
		Me.Txt_Key12 = New System.Windows.Forms.TextBox
		Me.Txt_Key14 = New System.Windows.Forms.TextBox
		Me.Txt_Key08 = New System.Windows.Forms.TextBox
		Me.Txt_Key15 = New System.Windows.Forms.TextBox
		Me.Txt_Key09 = New System.Windows.Forms.TextBox
		Me.Txt_Key16 = New System.Windows.Forms.TextBox
		Me.Txt_Key10 = New System.Windows.Forms.TextBox
		Me.Txt_Key17 = New System.Windows.Forms.TextBox
		Me.Txt_Key11 = New System.Windows.Forms.TextBox
		Me.Txt_Key13 = New System.Windows.Forms.TextBox
		Me.Txt_Key07 = New System.Windows.Forms.TextBox
		Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
		Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
		Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
		Me.ToolStrip_Preview = New System.Windows.Forms.ToolStripMenuItem
		Me.ToolStrip_Print = New System.Windows.Forms.ToolStripMenuItem
		Me.ToolStrip_PrintDialog = New System.Windows.Forms.ToolStripMenuItem
		Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
		Me.ToolStripLogo = New System.Windows.Forms.ToolStripMenuItem
		Me.PrintPageSizeAndMargins = New System.Windows.Forms.ToolStripMenuItem
		Me.Toolstrip_Highlight = New System.Windows.Forms.ToolStripMenuItem
		Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
		Me.Ctx_PhotoManager = New System.Windows.Forms.ToolStripMenuItem
		Me.UserOptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.HelpSystemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
		Me.UtilitiesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.Menu_Import = New System.Windows.Forms.ToolStripMenuItem
		Me.Menu_Photo = New System.Windows.Forms.ToolStripMenuItem
		Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
		Me.Menu_TitleEdit = New System.Windows.Forms.ToolStripMenuItem
		Me.Menu_Defaults = New System.Windows.Forms.ToolStripMenuItem
		Me.OutputToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.Menu_Preview = New System.Windows.Forms.ToolStripMenuItem
		Me.Menu_Print = New System.Windows.Forms.ToolStripMenuItem
		Me.Menu_PrintDialog = New System.Windows.Forms.ToolStripMenuItem
		Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
		Me.Menu_Logo = New System.Windows.Forms.ToolStripMenuItem
		Me.Menu_Margins = New System.Windows.Forms.ToolStripMenuItem
		Me.Menu_Highlight = New System.Windows.Forms.ToolStripMenuItem
		Me.Menu_Info = New System.Windows.Forms.ToolStripMenuItem
		Me.Panel2 = New System.Windows.Forms.Panel
		Me.Txt_Key20 = New System.Windows.Forms.TextBox
		Me.HdrStrip_2 = New System.Windows.Forms.Label
		Me.Txt_Key19 = New System.Windows.Forms.TextBox
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label42 = New System.Windows.Forms.Label
		Me.Label41 = New System.Windows.Forms.Label
		Me.Label40 = New System.Windows.Forms.Label
		Me.Label39 = New System.Windows.Forms.Label
		Me.Label38 = New System.Windows.Forms.Label
		Me.Label37 = New System.Windows.Forms.Label
		Me.Label36 = New System.Windows.Forms.Label
		Me.Label35 = New System.Windows.Forms.Label
		Me.Label34 = New System.Windows.Forms.Label
		Me.Label33 = New System.Windows.Forms.Label
		Me.Label32 = New System.Windows.Forms.Label
		Me.Label31 = New System.Windows.Forms.Label
		Me.Label30 = New System.Windows.Forms.Label
		Me.Label29 = New System.Windows.Forms.Label
		Me.Label28 = New System.Windows.Forms.Label
		Me.Label27 = New System.Windows.Forms.Label
		Me.Label26 = New System.Windows.Forms.Label
		Me.Label9 = New System.Windows.Forms.Label
		Me.OutputList = New System.Windows.Forms.ContextMenuStrip(Me.components)
		Me.OutputPreview = New System.Windows.Forms.ToolStripMenuItem
		Me.OutputPrint = New System.Windows.Forms.ToolStripMenuItem
		Me.OutputList_PrintDialog = New System.Windows.Forms.ToolStripMenuItem
		Me.Timer_DropList = New System.Windows.Forms.Timer(Me.components)
		Me.Label_Info = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.Timer_SaveToDisk = New System.Windows.Forms.Timer(Me.components)
		Me.Panel1 = New System.Windows.Forms.Panel
		Me.Btn_Output = New System.Windows.Forms.Button
		Me.Btn_CloseForm = New System.Windows.Forms.Button
		Me.ContextMenuStrip1.SuspendLayout()
		Me.MenuStrip1.SuspendLayout()
		Me.Panel2.SuspendLayout()
		Me.OutputList.SuspendLayout()
		Me.Panel1.SuspendLayout()
		Me.SuspendLayout()
		'
		'Txt_Key01
		'
		Me.Txt_Key01.BackColor = System.Drawing.Color.Ivory
		Me.Txt_Key01.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Txt_Key01.Location = New System.Drawing.Point(31, 36)
		Me.Txt_Key01.MaxLength = 60
		Me.Txt_Key01.Name = "Txt_Key01"
		Me.Txt_Key01.Size = New System.Drawing.Size(275, 20)
		Me.Txt_Key01.TabIndex = 0
		Me.ToolTip1.SetToolTip(Me.Txt_Key01, "Name of key staff working at the contest")
		'
		'Txt_Key06
		'
		Me.Txt_Key06.BackColor = System.Drawing.Color.Ivory
		Me.Txt_Key06.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Txt_Key06.Location = New System.Drawing.Point(31, 151)
		Me.Txt_Key06.MaxLength = 60
		Me.Txt_Key06.Name = "Txt_Key06"
		Me.Txt_Key06.Size = New System.Drawing.Size(275, 20)
		Me.Txt_Key06.TabIndex = 5
		Me.ToolTip1.SetToolTip(Me.Txt_Key06, "Name of key staff working at the contest")
		'
		'Txt_Key02
		'
		Me.Txt_Key02.BackColor = System.Drawing.Color.Ivory
		Me.Txt_Key02.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Txt_Key02.Location = New System.Drawing.Point(31, 59)
		Me.Txt_Key02.MaxLength = 60
		Me.Txt_Key02.Name = "Txt_Key02"
		Me.Txt_Key02.Size = New System.Drawing.Size(275, 20)
		Me.Txt_Key02.TabIndex = 1
		Me.ToolTip1.SetToolTip(Me.Txt_Key02, "Name of key staff working at the contest")
		'
		'Txt_Key03
		'
		Me.Txt_Key03.BackColor = System.Drawing.Color.Ivory
		Me.Txt_Key03.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Txt_Key03.Location = New System.Drawing.Point(31, 82)
		Me.Txt_Key03.MaxLength = 60
		Me.Txt_Key03.Name = "Txt_Key03"
		Me.Txt_Key03.Size = New System.Drawing.Size(275, 20)
		Me.Txt_Key03.TabIndex = 2
		Me.ToolTip1.SetToolTip(Me.Txt_Key03, "Name of key staff working at the contest")
		'
		'Txt_Key04
		'
		Me.Txt_Key04.BackColor = System.Drawing.Color.Ivory
		Me.Txt_Key04.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Txt_Key04.Location = New System.Drawing.Point(31, 105)
		Me.Txt_Key04.MaxLength = 60
		Me.Txt_Key04.Name = "Txt_Key04"
		Me.Txt_Key04.Size = New System.Drawing.Size(275, 20)
		Me.Txt_Key04.TabIndex = 3
		Me.ToolTip1.SetToolTip(Me.Txt_Key04, "Name of key staff working at the contest")
		'
		'Txt_Key05
		'
		Me.Txt_Key05.BackColor = System.Drawing.Color.Ivory
		Me.Txt_Key05.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Txt_Key05.Location = New System.Drawing.Point(31, 128)
		Me.Txt_Key05.MaxLength = 60
		Me.Txt_Key05.Name = "Txt_Key05"
		Me.Txt_Key05.Size = New System.Drawing.Size(275, 20)
		Me.Txt_Key05.TabIndex = 4
		Me.ToolTip1.SetToolTip(Me.Txt_Key05, "Name of key staff working at the contest")
		'
		'Btn_LinkPhoto
		'
		Me.Btn_LinkPhoto.Cursor = System.Windows.Forms.Cursors.Hand
		Me.Btn_LinkPhoto.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Btn_LinkPhoto.Image = CType(resources.GetObject("Btn_LinkPhoto.Image"), System.Drawing.Image)
		Me.Btn_LinkPhoto.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.Btn_LinkPhoto.Location = New System.Drawing.Point(429, 428)
		Me.Btn_LinkPhoto.Name = "Btn_LinkPhoto"
		Me.Btn_LinkPhoto.Size = New System.Drawing.Size(101, 23)
		Me.Btn_LinkPhoto.TabIndex = 541
		Me.Btn_LinkPhoto.Text = "Photo Manager"
		Me.Btn_LinkPhoto.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.ToolTip1.SetToolTip(Me.Btn_LinkPhoto, "Add or edit a photo")
		Me.Btn_LinkPhoto.UseVisualStyleBackColor = True
		'
		'Txt_Key18
		'
		Me.Txt_Key18.BackColor = System.Drawing.Color.Ivory
		Me.Txt_Key18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Txt_Key18.Location = New System.Drawing.Point(339, 197)
		Me.Txt_Key18.MaxLength = 60
		Me.Txt_Key18.Name = "Txt_Key18"
		Me.Txt_Key18.Size = New System.Drawing.Size(275, 20)
		Me.Txt_Key18.TabIndex = 17
		'
		'Txt_Key12
		'
		Me.Txt_Key12.BackColor = System.Drawing.Color.Ivory
		Me.Txt_Key12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Txt_Key12.Location = New System.Drawing.Point(339, 59)
		Me.Txt_Key12.MaxLength = 60
		Me.Txt_Key12.Name = "Txt_Key12"
		Me.Txt_Key12.Size = New System.Drawing.Size(275, 20)
		Me.Txt_Key12.TabIndex = 11
		'
		'Txt_Key14
		'
		Me.Txt_Key14.BackColor = System.Drawing.Color.Ivory
		Me.Txt_Key14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Txt_Key14.Location = New System.Drawing.Point(339, 105)
		Me.Txt_Key14.MaxLength = 60
		Me.Txt_Key14.Name = "Txt_Key14"
		Me.Txt_Key14.Size = New System.Drawing.Size(275, 20)
		Me.Txt_Key14.TabIndex = 13
		'
		'Txt_Key08
		'
		Me.Txt_Key08.BackColor = System.Drawing.Color.Ivory
		Me.Txt_Key08.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Txt_Key08.Location = New System.Drawing.Point(31, 197)
		Me.Txt_Key08.MaxLength = 60
		Me.Txt_Key08.Name = "Txt_Key08"
		Me.Txt_Key08.Size = New System.Drawing.Size(275, 20)
		Me.Txt_Key08.TabIndex = 7
		'
		'Txt_Key15
		'
		Me.Txt_Key15.BackColor = System.Drawing.Color.Ivory
		Me.Txt_Key15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Txt_Key15.Location = New System.Drawing.Point(339, 128)
		Me.Txt_Key15.MaxLength = 60
		Me.Txt_Key15.Name = "Txt_Key15"
		Me.Txt_Key15.Size = New System.Drawing.Size(275, 20)
		Me.Txt_Key15.TabIndex = 14
		'
		'Txt_Key09
		'
		Me.Txt_Key09.BackColor = System.Drawing.Color.Ivory
		Me.Txt_Key09.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Txt_Key09.Location = New System.Drawing.Point(31, 220)
		Me.Txt_Key09.MaxLength = 60
		Me.Txt_Key09.Name = "Txt_Key09"
		Me.Txt_Key09.Size = New System.Drawing.Size(275, 20)
		Me.Txt_Key09.TabIndex = 8
		'
		'Txt_Key16
		'
		Me.Txt_Key16.BackColor = System.Drawing.Color.Ivory
		Me.Txt_Key16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Txt_Key16.Location = New System.Drawing.Point(339, 151)
		Me.Txt_Key16.MaxLength = 60
		Me.Txt_Key16.Name = "Txt_Key16"
		Me.Txt_Key16.Size = New System.Drawing.Size(275, 20)
		Me.Txt_Key16.TabIndex = 15
		'
		'Txt_Key10
		'
		Me.Txt_Key10.BackColor = System.Drawing.Color.Ivory
		Me.Txt_Key10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Txt_Key10.Location = New System.Drawing.Point(31, 243)
		Me.Txt_Key10.MaxLength = 60
		Me.Txt_Key10.Name = "Txt_Key10"
		Me.Txt_Key10.Size = New System.Drawing.Size(275, 20)
		Me.Txt_Key10.TabIndex = 9
		'
		'Txt_Key17
		'
		Me.Txt_Key17.BackColor = System.Drawing.Color.Ivory
		Me.Txt_Key17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Txt_Key17.Location = New System.Drawing.Point(339, 174)
		Me.Txt_Key17.MaxLength = 60
		Me.Txt_Key17.Name = "Txt_Key17"
		Me.Txt_Key17.Size = New System.Drawing.Size(275, 20)
		Me.Txt_Key17.TabIndex = 16
		'
		'Txt_Key11
		'
		Me.Txt_Key11.BackColor = System.Drawing.Color.Ivory
		Me.Txt_Key11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Txt_Key11.Location = New System.Drawing.Point(339, 36)
		Me.Txt_Key11.MaxLength = 60
		Me.Txt_Key11.Name = "Txt_Key11"
		Me.Txt_Key11.Size = New System.Drawing.Size(275, 20)
		Me.Txt_Key11.TabIndex = 10
		'
		'Txt_Key13
		'
		Me.Txt_Key13.BackColor = System.Drawing.Color.Ivory
		Me.Txt_Key13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Txt_Key13.Location = New System.Drawing.Point(339, 82)
		Me.Txt_Key13.MaxLength = 60
		Me.Txt_Key13.Name = "Txt_Key13"
		Me.Txt_Key13.Size = New System.Drawing.Size(275, 20)
		Me.Txt_Key13.TabIndex = 12
		'
		'Txt_Key07
		'
		Me.Txt_Key07.BackColor = System.Drawing.Color.Ivory
		Me.Txt_Key07.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Txt_Key07.Location = New System.Drawing.Point(31, 174)
		Me.Txt_Key07.MaxLength = 60
		Me.Txt_Key07.Name = "Txt_Key07"
		Me.Txt_Key07.Size = New System.Drawing.Size(275, 20)
		Me.Txt_Key07.TabIndex = 6
		'
		'PrintDocument1
		'
		'
		'PrintDialog1
		'
		Me.PrintDialog1.UseEXDialog = True
		'
		'ContextMenuStrip1
		'
		Me.ContextMenuStrip1.BackColor = System.Drawing.Color.Honeydew
		Me.ContextMenuStrip1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStrip_Preview, Me.ToolStrip_Print, Me.ToolStrip_PrintDialog, Me.ToolStripSeparator7, Me.ToolStripLogo, Me.PrintPageSizeAndMargins, Me.Toolstrip_Highlight, Me.ToolStripSeparator1, Me.Ctx_PhotoManager, Me.UserOptionsToolStripMenuItem, Me.HelpSystemToolStripMenuItem})
		Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
		Me.ContextMenuStrip1.ShowImageMargin = False
		Me.ContextMenuStrip1.Size = New System.Drawing.Size(216, 214)
		'
		'ToolStrip_Preview
		'
		Me.ToolStrip_Preview.Name = "ToolStrip_Preview"
		Me.ToolStrip_Preview.Size = New System.Drawing.Size(215, 22)
		Me.ToolStrip_Preview.Text = "Preview                              Ctrl + W"
		'
		'ToolStrip_Print
		'
		Me.ToolStrip_Print.Name = "ToolStrip_Print"
		Me.ToolStrip_Print.Size = New System.Drawing.Size(215, 22)
		Me.ToolStrip_Print.Text = "Print                                    Ctrl + P"
		'
		'ToolStrip_PrintDialog
		'
		Me.ToolStrip_PrintDialog.Name = "ToolStrip_PrintDialog"
		Me.ToolStrip_PrintDialog.Size = New System.Drawing.Size(215, 22)
		Me.ToolStrip_PrintDialog.Text = "Print dialog                          Ctrl + D"
		'
		'ToolStripSeparator7
		'
		Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
		Me.ToolStripSeparator7.Size = New System.Drawing.Size(212, 6)
		'
		'ToolStripLogo
		'
		Me.ToolStripLogo.Name = "ToolStripLogo"
		Me.ToolStripLogo.Size = New System.Drawing.Size(215, 22)
		Me.ToolStripLogo.Text = "Logo control"
		'
		'PrintPageSizeAndMargins
		'
		Me.PrintPageSizeAndMargins.Name = "PrintPageSizeAndMargins"
		Me.PrintPageSizeAndMargins.Size = New System.Drawing.Size(215, 22)
		Me.PrintPageSizeAndMargins.Text = "Print page size and margins"
		'
		'Toolstrip_Highlight
		'
		Me.Toolstrip_Highlight.Name = "Toolstrip_Highlight"
		Me.Toolstrip_Highlight.Size = New System.Drawing.Size(215, 22)
		Me.Toolstrip_Highlight.Text = "Print highlighter on - click to turn off"
		'
		'ToolStripSeparator1
		'
		Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
		Me.ToolStripSeparator1.Size = New System.Drawing.Size(212, 6)
		'
		'Ctx_PhotoManager
		'
		Me.Ctx_PhotoManager.Name = "Ctx_PhotoManager"
		Me.Ctx_PhotoManager.Size = New System.Drawing.Size(215, 22)
		Me.Ctx_PhotoManager.Text = "Photo Manager"
		'
		'UserOptionsToolStripMenuItem
		'
		Me.UserOptionsToolStripMenuItem.Name = "UserOptionsToolStripMenuItem"
		Me.UserOptionsToolStripMenuItem.Size = New System.Drawing.Size(215, 22)
		Me.UserOptionsToolStripMenuItem.Text = "Contest settings and defaults"
		'
		'HelpSystemToolStripMenuItem
		'
		Me.HelpSystemToolStripMenuItem.Name = "HelpSystemToolStripMenuItem"
		Me.HelpSystemToolStripMenuItem.Size = New System.Drawing.Size(215, 22)
		Me.HelpSystemToolStripMenuItem.Text = "Instructions for this form"
		'
		'MenuStrip1
		'
		Me.MenuStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
		Me.MenuStrip1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
		Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UtilitiesToolStripMenuItem, Me.OutputToolStripMenuItem, Me.Menu_Info})
		Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
		Me.MenuStrip1.Name = "MenuStrip1"
		Me.MenuStrip1.Size = New System.Drawing.Size(648, 28)
		Me.MenuStrip1.TabIndex = 124
		Me.MenuStrip1.Text = "MenuStrip1"
		'
		'UtilitiesToolStripMenuItem
		'
		Me.UtilitiesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_Import, Me.Menu_Photo, Me.ToolStripSeparator2, Me.Menu_TitleEdit, Me.Menu_Defaults})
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
		Me.Menu_Import.Size = New System.Drawing.Size(285, 22)
		Me.Menu_Import.Text = "Import Key Personnel from another DRARATIA file"
		Me.Menu_Import.ToolTipText = "Open another DRARATIA contest file and Import" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Jury Members a" & _
			"nd Contest Officials details"
		'
		'Menu_Photo
		'
		Me.Menu_Photo.Image = CType(resources.GetObject("Menu_Photo.Image"), System.Drawing.Image)
		Me.Menu_Photo.Name = "Menu_Photo"
		Me.Menu_Photo.Size = New System.Drawing.Size(285, 22)
		Me.Menu_Photo.Text = "Open the Photo Manager form"
		'
		'ToolStripSeparator2
		'
		Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
		Me.ToolStripSeparator2.Size = New System.Drawing.Size(282, 6)
		'
		'Menu_TitleEdit
		'
		Me.Menu_TitleEdit.Name = "Menu_TitleEdit"
		Me.Menu_TitleEdit.Size = New System.Drawing.Size(285, 22)
		Me.Menu_TitleEdit.Text = "Output title editing (set in code)"
		'
		'Menu_Defaults
		'
		Me.Menu_Defaults.Image = CType(resources.GetObject("Menu_Defaults.Image"), System.Drawing.Image)
		Me.Menu_Defaults.Name = "Menu_Defaults"
		Me.Menu_Defaults.Size = New System.Drawing.Size(285, 22)
		Me.Menu_Defaults.Text = "Settings and Defauilts in this Contest File"
		'
		'OutputToolStripMenuItem
		'
		Me.OutputToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_Preview, Me.Menu_Print, Me.Menu_PrintDialog, Me.ToolStripSeparator6, Me.Menu_Logo, Me.Menu_Margins, Me.Menu_Highlight})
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
		'ToolStripSeparator6
		'
		Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
		Me.ToolStripSeparator6.Size = New System.Drawing.Size(240, 6)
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
		'Menu_Highlight
		'
		Me.Menu_Highlight.Name = "Menu_Highlight"
		Me.Menu_Highlight.Size = New System.Drawing.Size(243, 22)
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
		'Panel2
		'
		Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Panel2.Controls.Add(Me.Txt_Key20)
		Me.Panel2.Controls.Add(Me.Txt_Key18)
		Me.Panel2.Controls.Add(Me.HdrStrip_2)
		Me.Panel2.Controls.Add(Me.Txt_Key12)
		Me.Panel2.Controls.Add(Me.Txt_Key01)
		Me.Panel2.Controls.Add(Me.Txt_Key06)
		Me.Panel2.Controls.Add(Me.Txt_Key07)
		Me.Panel2.Controls.Add(Me.Txt_Key14)
		Me.Panel2.Controls.Add(Me.Txt_Key13)
		Me.Panel2.Controls.Add(Me.Txt_Key08)
		Me.Panel2.Controls.Add(Me.Txt_Key05)
		Me.Panel2.Controls.Add(Me.Txt_Key02)
		Me.Panel2.Controls.Add(Me.Txt_Key11)
		Me.Panel2.Controls.Add(Me.Txt_Key15)
		Me.Panel2.Controls.Add(Me.Txt_Key19)
		Me.Panel2.Controls.Add(Me.Txt_Key17)
		Me.Panel2.Controls.Add(Me.Txt_Key09)
		Me.Panel2.Controls.Add(Me.Txt_Key04)
		Me.Panel2.Controls.Add(Me.Txt_Key03)
		Me.Panel2.Controls.Add(Me.Txt_Key10)
		Me.Panel2.Controls.Add(Me.Label3)
		Me.Panel2.Controls.Add(Me.Txt_Key16)
		Me.Panel2.Controls.Add(Me.Label2)
		Me.Panel2.Controls.Add(Me.Label42)
		Me.Panel2.Controls.Add(Me.Label41)
		Me.Panel2.Controls.Add(Me.Label40)
		Me.Panel2.Controls.Add(Me.Label39)
		Me.Panel2.Controls.Add(Me.Label38)
		Me.Panel2.Controls.Add(Me.Label37)
		Me.Panel2.Controls.Add(Me.Label36)
		Me.Panel2.Controls.Add(Me.Label35)
		Me.Panel2.Controls.Add(Me.Label34)
		Me.Panel2.Controls.Add(Me.Label33)
		Me.Panel2.Controls.Add(Me.Label32)
		Me.Panel2.Controls.Add(Me.Label31)
		Me.Panel2.Controls.Add(Me.Label30)
		Me.Panel2.Controls.Add(Me.Label29)
		Me.Panel2.Controls.Add(Me.Label28)
		Me.Panel2.Controls.Add(Me.Label27)
		Me.Panel2.Controls.Add(Me.Label26)
		Me.Panel2.Controls.Add(Me.Label9)
		Me.Panel2.Location = New System.Drawing.Point(9, 145)
		Me.Panel2.Name = "Panel2"
		Me.Panel2.Size = New System.Drawing.Size(631, 275)
		Me.Panel2.TabIndex = 543
		'
		'Txt_Key20
		'
		Me.Txt_Key20.BackColor = System.Drawing.Color.Ivory
		Me.Txt_Key20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Txt_Key20.Location = New System.Drawing.Point(339, 243)
		Me.Txt_Key20.MaxLength = 60
		Me.Txt_Key20.Name = "Txt_Key20"
		Me.Txt_Key20.Size = New System.Drawing.Size(275, 20)
		Me.Txt_Key20.TabIndex = 19
		'
		'HdrStrip_2
		'
		Me.HdrStrip_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.HdrStrip_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.HdrStrip_2.ForeColor = System.Drawing.Color.White
		Me.HdrStrip_2.Location = New System.Drawing.Point(0, 0)
		Me.HdrStrip_2.Name = "HdrStrip_2"
		Me.HdrStrip_2.Size = New System.Drawing.Size(630, 23)
		Me.HdrStrip_2.TabIndex = 548
		Me.HdrStrip_2.Text = "   Key personnel in the contest and their official duties etc."
		Me.HdrStrip_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Txt_Key19
		'
		Me.Txt_Key19.BackColor = System.Drawing.Color.Ivory
		Me.Txt_Key19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Txt_Key19.Location = New System.Drawing.Point(339, 220)
		Me.Txt_Key19.MaxLength = 60
		Me.Txt_Key19.Name = "Txt_Key19"
		Me.Txt_Key19.Size = New System.Drawing.Size(275, 20)
		Me.Txt_Key19.TabIndex = 18
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.Color.Transparent
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(168, Byte), Integer))
		Me.Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.Label3.Location = New System.Drawing.Point(315, 247)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(15, 12)
		Me.Label3.TabIndex = 48
		Me.Label3.Text = "20"
		Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.Color.Transparent
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(168, Byte), Integer))
		Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.Label2.Location = New System.Drawing.Point(315, 224)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(15, 12)
		Me.Label2.TabIndex = 48
		Me.Label2.Text = "19"
		Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label42
		'
		Me.Label42.BackColor = System.Drawing.Color.Transparent
		Me.Label42.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label42.ForeColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(168, Byte), Integer))
		Me.Label42.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.Label42.Location = New System.Drawing.Point(315, 201)
		Me.Label42.Name = "Label42"
		Me.Label42.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label42.Size = New System.Drawing.Size(15, 12)
		Me.Label42.TabIndex = 48
		Me.Label42.Text = "18"
		Me.Label42.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label41
		'
		Me.Label41.BackColor = System.Drawing.Color.Transparent
		Me.Label41.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label41.ForeColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(168, Byte), Integer))
		Me.Label41.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.Label41.Location = New System.Drawing.Point(315, 178)
		Me.Label41.Name = "Label41"
		Me.Label41.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label41.Size = New System.Drawing.Size(15, 12)
		Me.Label41.TabIndex = 48
		Me.Label41.Text = "17"
		Me.Label41.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label40
		'
		Me.Label40.BackColor = System.Drawing.Color.Transparent
		Me.Label40.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label40.ForeColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(168, Byte), Integer))
		Me.Label40.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.Label40.Location = New System.Drawing.Point(315, 155)
		Me.Label40.Name = "Label40"
		Me.Label40.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label40.Size = New System.Drawing.Size(15, 12)
		Me.Label40.TabIndex = 48
		Me.Label40.Text = "16"
		Me.Label40.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label39
		'
		Me.Label39.BackColor = System.Drawing.Color.Transparent
		Me.Label39.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label39.ForeColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(168, Byte), Integer))
		Me.Label39.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.Label39.Location = New System.Drawing.Point(315, 132)
		Me.Label39.Name = "Label39"
		Me.Label39.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label39.Size = New System.Drawing.Size(15, 12)
		Me.Label39.TabIndex = 48
		Me.Label39.Text = "15"
		Me.Label39.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label38
		'
		Me.Label38.BackColor = System.Drawing.Color.Transparent
		Me.Label38.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label38.ForeColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(168, Byte), Integer))
		Me.Label38.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.Label38.Location = New System.Drawing.Point(315, 109)
		Me.Label38.Name = "Label38"
		Me.Label38.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label38.Size = New System.Drawing.Size(15, 12)
		Me.Label38.TabIndex = 48
		Me.Label38.Text = "14"
		Me.Label38.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label37
		'
		Me.Label37.BackColor = System.Drawing.Color.Transparent
		Me.Label37.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label37.ForeColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(168, Byte), Integer))
		Me.Label37.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.Label37.Location = New System.Drawing.Point(315, 86)
		Me.Label37.Name = "Label37"
		Me.Label37.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label37.Size = New System.Drawing.Size(15, 12)
		Me.Label37.TabIndex = 48
		Me.Label37.Text = "13"
		Me.Label37.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label36
		'
		Me.Label36.BackColor = System.Drawing.Color.Transparent
		Me.Label36.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label36.ForeColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(168, Byte), Integer))
		Me.Label36.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.Label36.Location = New System.Drawing.Point(315, 63)
		Me.Label36.Name = "Label36"
		Me.Label36.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label36.Size = New System.Drawing.Size(15, 12)
		Me.Label36.TabIndex = 48
		Me.Label36.Text = "12"
		Me.Label36.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label35
		'
		Me.Label35.BackColor = System.Drawing.Color.Transparent
		Me.Label35.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label35.ForeColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(168, Byte), Integer))
		Me.Label35.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.Label35.Location = New System.Drawing.Point(315, 40)
		Me.Label35.Name = "Label35"
		Me.Label35.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label35.Size = New System.Drawing.Size(15, 12)
		Me.Label35.TabIndex = 48
		Me.Label35.Text = "11"
		Me.Label35.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label34
		'
		Me.Label34.BackColor = System.Drawing.Color.Transparent
		Me.Label34.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label34.ForeColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(168, Byte), Integer))
		Me.Label34.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.Label34.Location = New System.Drawing.Point(7, 246)
		Me.Label34.Name = "Label34"
		Me.Label34.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label34.Size = New System.Drawing.Size(15, 12)
		Me.Label34.TabIndex = 48
		Me.Label34.Text = "10"
		Me.Label34.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label33
		'
		Me.Label33.BackColor = System.Drawing.Color.Transparent
		Me.Label33.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label33.ForeColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(168, Byte), Integer))
		Me.Label33.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.Label33.Location = New System.Drawing.Point(7, 224)
		Me.Label33.Name = "Label33"
		Me.Label33.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label33.Size = New System.Drawing.Size(15, 12)
		Me.Label33.TabIndex = 48
		Me.Label33.Text = "9"
		Me.Label33.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label32
		'
		Me.Label32.BackColor = System.Drawing.Color.Transparent
		Me.Label32.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label32.ForeColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(168, Byte), Integer))
		Me.Label32.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.Label32.Location = New System.Drawing.Point(7, 201)
		Me.Label32.Name = "Label32"
		Me.Label32.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label32.Size = New System.Drawing.Size(15, 12)
		Me.Label32.TabIndex = 48
		Me.Label32.Text = "8"
		Me.Label32.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label31
		'
		Me.Label31.BackColor = System.Drawing.Color.Transparent
		Me.Label31.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label31.ForeColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(168, Byte), Integer))
		Me.Label31.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.Label31.Location = New System.Drawing.Point(7, 178)
		Me.Label31.Name = "Label31"
		Me.Label31.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label31.Size = New System.Drawing.Size(15, 12)
		Me.Label31.TabIndex = 48
		Me.Label31.Text = "7"
		Me.Label31.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label30
		'
		Me.Label30.BackColor = System.Drawing.Color.Transparent
		Me.Label30.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label30.ForeColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(168, Byte), Integer))
		Me.Label30.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.Label30.Location = New System.Drawing.Point(7, 155)
		Me.Label30.Name = "Label30"
		Me.Label30.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label30.Size = New System.Drawing.Size(15, 12)
		Me.Label30.TabIndex = 48
		Me.Label30.Text = "6"
		Me.Label30.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label29
		'
		Me.Label29.BackColor = System.Drawing.Color.Transparent
		Me.Label29.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label29.ForeColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(168, Byte), Integer))
		Me.Label29.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.Label29.Location = New System.Drawing.Point(7, 132)
		Me.Label29.Name = "Label29"
		Me.Label29.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label29.Size = New System.Drawing.Size(15, 12)
		Me.Label29.TabIndex = 48
		Me.Label29.Text = "5"
		Me.Label29.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label28
		'
		Me.Label28.BackColor = System.Drawing.Color.Transparent
		Me.Label28.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label28.ForeColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(168, Byte), Integer))
		Me.Label28.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.Label28.Location = New System.Drawing.Point(7, 109)
		Me.Label28.Name = "Label28"
		Me.Label28.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label28.Size = New System.Drawing.Size(15, 12)
		Me.Label28.TabIndex = 48
		Me.Label28.Text = "4"
		Me.Label28.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label27
		'
		Me.Label27.BackColor = System.Drawing.Color.Transparent
		Me.Label27.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(168, Byte), Integer))
		Me.Label27.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.Label27.Location = New System.Drawing.Point(7, 86)
		Me.Label27.Name = "Label27"
		Me.Label27.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label27.Size = New System.Drawing.Size(15, 12)
		Me.Label27.TabIndex = 48
		Me.Label27.Text = "3"
		Me.Label27.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label26
		'
		Me.Label26.BackColor = System.Drawing.Color.Transparent
		Me.Label26.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(168, Byte), Integer))
		Me.Label26.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.Label26.Location = New System.Drawing.Point(6, 63)
		Me.Label26.Name = "Label26"
		Me.Label26.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label26.Size = New System.Drawing.Size(15, 12)
		Me.Label26.TabIndex = 48
		Me.Label26.Text = "2"
		Me.Label26.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label9
		'
		Me.Label9.BackColor = System.Drawing.Color.Transparent
		Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(168, Byte), Integer))
		Me.Label9.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.Label9.Location = New System.Drawing.Point(6, 40)
		Me.Label9.Name = "Label9"
		Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label9.Size = New System.Drawing.Size(15, 12)
		Me.Label9.TabIndex = 48
		Me.Label9.Text = "1"
		Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopRight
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
		'Timer_DropList
		'
		'
		'Label_Info
		'
		Me.Label_Info.BackColor = System.Drawing.Color.Transparent
		Me.Label_Info.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label_Info.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label_Info.ForeColor = System.Drawing.Color.DarkBlue
		Me.Label_Info.Location = New System.Drawing.Point(7, 7)
		Me.Label_Info.Name = "Label_Info"
		Me.Label_Info.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label_Info.Size = New System.Drawing.Size(615, 48)
		Me.Label_Info.TabIndex = 578
		Me.Label_Info.Text = resources.GetString("Label_Info.Text")
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.Color.Transparent
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.ForeColor = System.Drawing.Color.DarkBlue
		Me.Label1.Location = New System.Drawing.Point(7, 61)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(615, 35)
		Me.Label1.TabIndex = 578
		Me.Label1.Text = resources.GetString("Label1.Text")
		'
		'Timer_SaveToDisk
		'
		'
		'Panel1
		'
		Me.Panel1.BackColor = System.Drawing.Color.SeaShell
		Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Panel1.Controls.Add(Me.Label_Info)
		Me.Panel1.Controls.Add(Me.Label1)
		Me.Panel1.Location = New System.Drawing.Point(9, 37)
		Me.Panel1.Name = "Panel1"
		Me.Panel1.Size = New System.Drawing.Size(631, 101)
		Me.Panel1.TabIndex = 579
		'
		'Btn_Output
		'
		Me.Btn_Output.ForeColor = System.Drawing.Color.DarkBlue
		Me.Btn_Output.Image = CType(resources.GetObject("Btn_Output.Image"), System.Drawing.Image)
		Me.Btn_Output.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.Btn_Output.Location = New System.Drawing.Point(117, 428)
		Me.Btn_Output.Name = "Btn_Output"
		Me.Btn_Output.Size = New System.Drawing.Size(91, 23)
		Me.Btn_Output.TabIndex = 576
		Me.Btn_Output.Text = "     Output ..."
		Me.Btn_Output.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.Btn_Output.UseVisualStyleBackColor = True
		'
		'Btn_CloseForm
		'
		Me.Btn_CloseForm.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Btn_CloseForm.Image = CType(resources.GetObject("Btn_CloseForm.Image"), System.Drawing.Image)
		Me.Btn_CloseForm.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.Btn_CloseForm.Location = New System.Drawing.Point(9, 428)
		Me.Btn_CloseForm.Name = "Btn_CloseForm"
		Me.Btn_CloseForm.Size = New System.Drawing.Size(104, 23)
		Me.Btn_CloseForm.TabIndex = 575
		Me.Btn_CloseForm.Text = "Close the Form"
		Me.Btn_CloseForm.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.Btn_CloseForm.UseVisualStyleBackColor = True
		'
		'Frm_KeyPersonnel
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.ClientSize = New System.Drawing.Size(648, 458)
		Me.ContextMenuStrip = Me.ContextMenuStrip1
		Me.Controls.Add(Me.Panel1)
		Me.Controls.Add(Me.Btn_Output)
		Me.Controls.Add(Me.Btn_CloseForm)
		Me.Controls.Add(Me.Panel2)
		Me.Controls.Add(Me.Btn_LinkPhoto)
		Me.Controls.Add(Me.MenuStrip1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.KeyPreview = True
		Me.Location = New System.Drawing.Point(3, 29)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "Frm_KeyPersonnel"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text = "-"
		Me.ContextMenuStrip1.ResumeLayout(False)
		Me.MenuStrip1.ResumeLayout(False)
		Me.MenuStrip1.PerformLayout()
		Me.Panel2.ResumeLayout(False)
		Me.Panel2.PerformLayout()
		Me.OutputList.ResumeLayout(False)
		Me.Panel1.ResumeLayout(False)
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
    Friend WithEvents Txt_Key01 As System.Windows.Forms.TextBox
	Friend WithEvents Txt_Key04 As System.Windows.Forms.TextBox
	Friend WithEvents Txt_Key05 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Key06 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Key02 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Key03 As System.Windows.Forms.TextBox
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents UserOptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintPageSizeAndMargins As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpSystemToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip_Preview As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip_Print As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Ctx_PhotoManager As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Txt_Key18 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Key12 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Key14 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Key08 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Key15 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Key09 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Key16 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Key10 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Key17 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Key11 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Key13 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Key07 As System.Windows.Forms.TextBox
	Friend WithEvents ToolStripLogo As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
	Friend WithEvents UtilitiesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents Menu_Photo As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents Menu_Defaults As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents OutputToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents Menu_Preview As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents Menu_Print As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents Menu_Logo As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents Menu_Highlight As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents Menu_Info As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents Toolstrip_Highlight As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents Btn_LinkPhoto As System.Windows.Forms.Button
	Friend WithEvents Panel2 As System.Windows.Forms.Panel
	Friend WithEvents HdrStrip_2 As System.Windows.Forms.Label
	Friend WithEvents Menu_Margins As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents OutputList As System.Windows.Forms.ContextMenuStrip
	Friend WithEvents OutputPreview As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents OutputPrint As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents Btn_Output As System.Windows.Forms.Button
	Friend WithEvents Btn_CloseForm As System.Windows.Forms.Button
	Friend WithEvents Menu_PrintDialog As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
	Friend WithEvents OutputList_PrintDialog As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents ToolStrip_PrintDialog As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
	Friend WithEvents Timer_DropList As System.Windows.Forms.Timer
	Public WithEvents Label42 As System.Windows.Forms.Label
	Public WithEvents Label41 As System.Windows.Forms.Label
	Public WithEvents Label40 As System.Windows.Forms.Label
	Public WithEvents Label39 As System.Windows.Forms.Label
	Public WithEvents Label38 As System.Windows.Forms.Label
	Public WithEvents Label37 As System.Windows.Forms.Label
	Public WithEvents Label36 As System.Windows.Forms.Label
	Public WithEvents Label35 As System.Windows.Forms.Label
	Public WithEvents Label34 As System.Windows.Forms.Label
	Public WithEvents Label33 As System.Windows.Forms.Label
	Public WithEvents Label32 As System.Windows.Forms.Label
	Public WithEvents Label31 As System.Windows.Forms.Label
	Public WithEvents Label30 As System.Windows.Forms.Label
	Public WithEvents Label29 As System.Windows.Forms.Label
	Public WithEvents Label28 As System.Windows.Forms.Label
	Public WithEvents Label27 As System.Windows.Forms.Label
	Public WithEvents Label26 As System.Windows.Forms.Label
	Public WithEvents Label9 As System.Windows.Forms.Label
	Public WithEvents Label_Info As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Txt_Key20 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Key19 As System.Windows.Forms.TextBox
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents Timer_SaveToDisk As System.Windows.Forms.Timer
	Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Menu_TitleEdit As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents Menu_Import As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
#End Region 
End Class
