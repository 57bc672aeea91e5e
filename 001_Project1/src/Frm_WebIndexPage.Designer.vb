Partial Public Class Frm_WebIndexPage
    Inherits System.Windows.Forms.Form

    'Layout of the web index page form: the controls its code names, in menus, panels and timers.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.UtilitiesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_BrowseForLogoPath = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_ClearLogoPath = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_seqlocking = New System.Windows.Forms.ToolStripMenuItem()
        Me.OutputToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_PreviewIndex = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_PrevFilenames = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_PrintFilenames = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_Upload = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Explore = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Help = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_WebSys = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Ctx_Preview = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Ctx_MenuPreviewFilenames = New System.Windows.Forms.ToolStripMenuItem()
        Me.Ctx_MenuPrintFilenames = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_Upload = New System.Windows.Forms.ToolStripMenuItem()
        Me.Ctx_Explore = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_seqlocking = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.HelpSystemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Ctx_MenuWebSystemOverview = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuBullets = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Bullet_Power = New System.Windows.Forms.ToolStripMenuItem()
        Me.Bullet_Glider = New System.Windows.Forms.ToolStripMenuItem()
        Me.Bullet_SolidBlueRound = New System.Windows.Forms.ToolStripMenuItem()
        Me.Bullet_OutlineBlueRound = New System.Windows.Forms.ToolStripMenuItem()
        Me.Bullet_SolidTriangle = New System.Windows.Forms.ToolStripMenuItem()
        Me.Bullet_OutlineTriangle = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Timer_LineSelect = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_ScrollMsg = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_TxtShow = New System.Windows.Forms.Timer(Me.components)
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.HdrStrip_1 = New System.Windows.Forms.Label()
        Me.Lab_WebStoreFolder = New System.Windows.Forms.Label()
        Me.Btn_BrowseIndexFolder = New System.Windows.Forms.Button()
        Me.Btn_ClearWSFpath = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Txt_IndexFilename = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Chk_AutoRefresh = New System.Windows.Forms.CheckBox()
        Me.Chk_IncCIVAbuttons = New System.Windows.Forms.CheckBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.HdrStrip_2 = New System.Windows.Forms.Label()
        Me.PicBox_Logo = New System.Windows.Forms.PictureBox()
        Me.Txt_LogoTarget = New System.Windows.Forms.TextBox()
        Me.Btn_BrowseLogo = New System.Windows.Forms.Button()
        Me.Btn_ClearTheLogo = New System.Windows.Forms.Button()
        Me.Lab_LogoOriginalSize = New System.Windows.Forms.Label()
        Me.Lab_ImageSize = New System.Windows.Forms.Label()
        Me.Lab_ImageResize = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.HdrStrip_3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Txt_PageHeader1 = New System.Windows.Forms.TextBox()
        Me.Lab_HdrTxtSize = New System.Windows.Forms.Label()
        Me.TrackBar_tx1 = New System.Windows.Forms.TrackBar()
        Me.Lab_MainTitleSize = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Txt_PageHeader2 = New System.Windows.Forms.TextBox()
        Me.Lab_EvtTxtSize = New System.Windows.Forms.Label()
        Me.TrackBar_tx2 = New System.Windows.Forms.TrackBar()
        Me.Lab_EventTitleSize = New System.Windows.Forms.Label()
        Me.Lab_Bold = New System.Windows.Forms.Label()
        Me.Ckb_HeaderBold = New System.Windows.Forms.CheckBox()
        Me.Ckb_EventBold = New System.Windows.Forms.CheckBox()
        Me.Lab_Italics = New System.Windows.Forms.Label()
        Me.Ckb_HeaderItalic = New System.Windows.Forms.CheckBox()
        Me.Ckb_EventItalic = New System.Windows.Forms.CheckBox()
        Me.PanTx1 = New System.Windows.Forms.Panel()
        Me.PanTx2 = New System.Windows.Forms.Panel()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.HdrStrip_5 = New System.Windows.Forms.Label()
        Me.Btn_BulletShow = New System.Windows.Forms.Button()
        Me.Lab_BulletText = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.HdrStrip_4 = New System.Windows.Forms.Label()
        Me.LstV_IndexItems = New System.Windows.Forms.ListView()
        Me.Item = New System.Windows.Forms.ColumnHeader()
        Me.ItemText = New System.Windows.Forms.ColumnHeader()
        Me.Btn_UpUp = New System.Windows.Forms.Button()
        Me.Btn_Up = New System.Windows.Forms.Button()
        Me.Btn_Down = New System.Windows.Forms.Button()
        Me.Btn_DownDown = New System.Windows.Forms.Button()
        Me.Btn_Delete = New System.Windows.Forms.Button()
        Me.Btn_ClearSelections = New System.Windows.Forms.Button()
        Me.Separator_Panel = New System.Windows.Forms.Panel()
        Me.Lab_Tx = New System.Windows.Forms.Label()
        Me.CmboNum = New System.Windows.Forms.ComboBox()
        Me.Btn_InsertSep = New System.Windows.Forms.Button()
        Me.Lab_Explain = New System.Windows.Forms.Label()
        Me.Btn_CancelSeparator = New System.Windows.Forms.Button()
        Me.Pan_EditChange = New System.Windows.Forms.Panel()
        Me.Lab_ToDo = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Txt_SetItemTitle = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Txt_SetItemLink = New System.Windows.Forms.TextBox()
        Me.Btn_BrowseLinkInternal = New System.Windows.Forms.Button()
        Me.Btn_BrowseLinkExternal = New System.Windows.Forms.Button()
        Me.Btn_PostItem = New System.Windows.Forms.Button()
        Me.Btn_SelectForEdit = New System.Windows.Forms.Button()
        Me.Btn_ClearNewItem = New System.Windows.Forms.Button()
        Me.Btn_Separator = New System.Windows.Forms.Button()
        Me.Btn_AddKeyReports = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Btn_PreviewIndexPage = New System.Windows.Forms.Button()
        Me.Btn_SaveAndClose = New System.Windows.Forms.Button()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Size = New System.Drawing.Size(760, 24)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.Controls.Add(Me.MenuStrip1)
        '
        'UtilitiesToolStripMenuItem
        '
        Me.UtilitiesToolStripMenuItem.Name = "UtilitiesToolStripMenuItem"
        Me.UtilitiesToolStripMenuItem.Text = "Utilities"
        Me.MenuStrip1.Items.Add(Me.UtilitiesToolStripMenuItem)
        '
        'ToolStrip_BrowseForLogoPath
        '
        Me.ToolStrip_BrowseForLogoPath.Name = "ToolStrip_BrowseForLogoPath"
        Me.ToolStrip_BrowseForLogoPath.Text = "Browse for logo ..."
        Me.UtilitiesToolStripMenuItem.DropDownItems.Add(Me.ToolStrip_BrowseForLogoPath)
        '
        'ToolStrip_ClearLogoPath
        '
        Me.ToolStrip_ClearLogoPath.Name = "ToolStrip_ClearLogoPath"
        Me.ToolStrip_ClearLogoPath.Text = "Clear the logo"
        Me.UtilitiesToolStripMenuItem.DropDownItems.Add(Me.ToolStrip_ClearLogoPath)
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.UtilitiesToolStripMenuItem.DropDownItems.Add(Me.ToolStripSeparator5)
        '
        'Menu_seqlocking
        '
        Me.Menu_seqlocking.Name = "Menu_seqlocking"
        Me.Menu_seqlocking.Text = "Sequence Locking ..."
        Me.UtilitiesToolStripMenuItem.DropDownItems.Add(Me.Menu_seqlocking)
        '
        'OutputToolStripMenuItem
        '
        Me.OutputToolStripMenuItem.Name = "OutputToolStripMenuItem"
        Me.OutputToolStripMenuItem.Text = "Output"
        Me.MenuStrip1.Items.Add(Me.OutputToolStripMenuItem)
        '
        'Menu_PreviewIndex
        '
        Me.Menu_PreviewIndex.Name = "Menu_PreviewIndex"
        Me.Menu_PreviewIndex.Text = "Save and show the Index Page in the browser"
        Me.OutputToolStripMenuItem.DropDownItems.Add(Me.Menu_PreviewIndex)
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.OutputToolStripMenuItem.DropDownItems.Add(Me.ToolStripSeparator4)
        '
        'Menu_PrevFilenames
        '
        Me.Menu_PrevFilenames.Name = "Menu_PrevFilenames"
        Me.Menu_PrevFilenames.Text = "Preview the web filenames report"
        Me.OutputToolStripMenuItem.DropDownItems.Add(Me.Menu_PrevFilenames)
        '
        'Menu_PrintFilenames
        '
        Me.Menu_PrintFilenames.Name = "Menu_PrintFilenames"
        Me.Menu_PrintFilenames.Text = "Print the web filenames report"
        Me.OutputToolStripMenuItem.DropDownItems.Add(Me.Menu_PrintFilenames)
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.OutputToolStripMenuItem.DropDownItems.Add(Me.ToolStripSeparator3)
        '
        'Menu_Upload
        '
        Me.Menu_Upload.Name = "Menu_Upload"
        Me.Menu_Upload.Text = "Upload Manager ..."
        Me.OutputToolStripMenuItem.DropDownItems.Add(Me.Menu_Upload)
        '
        'Menu_Explore
        '
        Me.Menu_Explore.Name = "Menu_Explore"
        Me.Menu_Explore.Text = "Explore web files ..."
        Me.OutputToolStripMenuItem.DropDownItems.Add(Me.Menu_Explore)
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Text = "Help"
        Me.MenuStrip1.Items.Add(Me.HelpToolStripMenuItem)
        '
        'Menu_Help
        '
        Me.Menu_Help.Name = "Menu_Help"
        Me.Menu_Help.Text = "Help ..."
        Me.HelpToolStripMenuItem.DropDownItems.Add(Me.Menu_Help)
        '
        'Menu_WebSys
        '
        Me.Menu_WebSys.Name = "Menu_WebSys"
        Me.Menu_WebSys.Text = "Web system overview ..."
        Me.HelpToolStripMenuItem.DropDownItems.Add(Me.Menu_WebSys)
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        '
        'Ctx_Preview
        '
        Me.Ctx_Preview.Name = "Ctx_Preview"
        Me.Ctx_Preview.Text = "Save and show the Index Page in the browser"
        Me.ContextMenuStrip1.Items.Add(Me.Ctx_Preview)
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ContextMenuStrip1.Items.Add(Me.ToolStripSeparator1)
        '
        'Ctx_MenuPreviewFilenames
        '
        Me.Ctx_MenuPreviewFilenames.Name = "Ctx_MenuPreviewFilenames"
        Me.Ctx_MenuPreviewFilenames.Text = "Preview the web filenames report"
        Me.ContextMenuStrip1.Items.Add(Me.Ctx_MenuPreviewFilenames)
        '
        'Ctx_MenuPrintFilenames
        '
        Me.Ctx_MenuPrintFilenames.Name = "Ctx_MenuPrintFilenames"
        Me.Ctx_MenuPrintFilenames.Text = "Print the web filenames report"
        Me.ContextMenuStrip1.Items.Add(Me.Ctx_MenuPrintFilenames)
        '
        'ToolStrip_Upload
        '
        Me.ToolStrip_Upload.Name = "ToolStrip_Upload"
        Me.ToolStrip_Upload.Text = "Upload Manager ..."
        Me.ContextMenuStrip1.Items.Add(Me.ToolStrip_Upload)
        '
        'Ctx_Explore
        '
        Me.Ctx_Explore.Name = "Ctx_Explore"
        Me.Ctx_Explore.Text = "Explore web files ..."
        Me.ContextMenuStrip1.Items.Add(Me.Ctx_Explore)
        '
        'ToolStrip_seqlocking
        '
        Me.ToolStrip_seqlocking.Name = "ToolStrip_seqlocking"
        Me.ToolStrip_seqlocking.Text = "Sequence Locking ..."
        Me.ContextMenuStrip1.Items.Add(Me.ToolStrip_seqlocking)
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ContextMenuStrip1.Items.Add(Me.ToolStripSeparator2)
        '
        'HelpSystemToolStripMenuItem
        '
        Me.HelpSystemToolStripMenuItem.Name = "HelpSystemToolStripMenuItem"
        Me.HelpSystemToolStripMenuItem.Text = "Help ..."
        Me.ContextMenuStrip1.Items.Add(Me.HelpSystemToolStripMenuItem)
        '
        'Ctx_MenuWebSystemOverview
        '
        Me.Ctx_MenuWebSystemOverview.Name = "Ctx_MenuWebSystemOverview"
        Me.Ctx_MenuWebSystemOverview.Text = "Web system overview ..."
        Me.ContextMenuStrip1.Items.Add(Me.Ctx_MenuWebSystemOverview)
        '
        'ContextMenuBullets
        '
        Me.ContextMenuBullets.Name = "ContextMenuBullets"
        '
        'Bullet_Power
        '
        Me.Bullet_Power.Name = "Bullet_Power"
        Me.Bullet_Power.Text = "Power"
        Me.ContextMenuBullets.Items.Add(Me.Bullet_Power)
        '
        'Bullet_Glider
        '
        Me.Bullet_Glider.Name = "Bullet_Glider"
        Me.Bullet_Glider.Text = "Glider"
        Me.ContextMenuBullets.Items.Add(Me.Bullet_Glider)
        '
        'Bullet_SolidBlueRound
        '
        Me.Bullet_SolidBlueRound.Name = "Bullet_SolidBlueRound"
        Me.Bullet_SolidBlueRound.Text = "Solid blue round"
        Me.ContextMenuBullets.Items.Add(Me.Bullet_SolidBlueRound)
        '
        'Bullet_OutlineBlueRound
        '
        Me.Bullet_OutlineBlueRound.Name = "Bullet_OutlineBlueRound"
        Me.Bullet_OutlineBlueRound.Text = "Outline blue round"
        Me.ContextMenuBullets.Items.Add(Me.Bullet_OutlineBlueRound)
        '
        'Bullet_SolidTriangle
        '
        Me.Bullet_SolidTriangle.Name = "Bullet_SolidTriangle"
        Me.Bullet_SolidTriangle.Text = "Solid triangle"
        Me.ContextMenuBullets.Items.Add(Me.Bullet_SolidTriangle)
        '
        'Bullet_OutlineTriangle
        '
        Me.Bullet_OutlineTriangle.Name = "Bullet_OutlineTriangle"
        Me.Bullet_OutlineTriangle.Text = "Outline triangle"
        Me.ContextMenuBullets.Items.Add(Me.Bullet_OutlineTriangle)
        '
        'ToolTip1
        '
        '
        'Timer_LineSelect
        '
        '
        'Timer_ScrollMsg
        '
        '
        'Timer_TxtShow
        '
        '
        'PrintDialog1
        '
        '
        'PrintDocument1
        '
        '
        'Panel1
        '
        Me.Panel1.Location = New System.Drawing.Point(0, 24)
        Me.Panel1.Size = New System.Drawing.Size(380, 110)
        Me.Panel1.Name = "Panel1"
        Me.Controls.Add(Me.Panel1)
        '
        'HdrStrip_1
        '
        Me.HdrStrip_1.Location = New System.Drawing.Point(0, 0)
        Me.HdrStrip_1.Size = New System.Drawing.Size(380, 18)
        Me.HdrStrip_1.Name = "HdrStrip_1"
        Me.HdrStrip_1.Text = "Web Store Folder and Index Page file"
        Me.Panel1.Controls.Add(Me.HdrStrip_1)
        '
        'Lab_WebStoreFolder
        '
        Me.Lab_WebStoreFolder.Location = New System.Drawing.Point(6, 24)
        Me.Lab_WebStoreFolder.Size = New System.Drawing.Size(290, 18)
        Me.Lab_WebStoreFolder.Name = "Lab_WebStoreFolder"
        Me.Lab_WebStoreFolder.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Lab_WebStoreFolder)
        '
        'Btn_BrowseIndexFolder
        '
        Me.Btn_BrowseIndexFolder.Location = New System.Drawing.Point(300, 20)
        Me.Btn_BrowseIndexFolder.Size = New System.Drawing.Size(50, 23)
        Me.Btn_BrowseIndexFolder.Name = "Btn_BrowseIndexFolder"
        Me.Btn_BrowseIndexFolder.Text = "Browse"
        Me.Panel1.Controls.Add(Me.Btn_BrowseIndexFolder)
        '
        'Btn_ClearWSFpath
        '
        Me.Btn_ClearWSFpath.Location = New System.Drawing.Point(352, 20)
        Me.Btn_ClearWSFpath.Size = New System.Drawing.Size(24, 23)
        Me.Btn_ClearWSFpath.Name = "Btn_ClearWSFpath"
        Me.Btn_ClearWSFpath.Text = "X"
        Me.Panel1.Controls.Add(Me.Btn_ClearWSFpath)
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(6, 52)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Index Page filename"
        Me.Label4.AutoSize = True
        Me.Panel1.Controls.Add(Me.Label4)
        '
        'Txt_IndexFilename
        '
        Me.Txt_IndexFilename.Location = New System.Drawing.Point(130, 50)
        Me.Txt_IndexFilename.Size = New System.Drawing.Size(160, 20)
        Me.Txt_IndexFilename.Name = "Txt_IndexFilename"
        Me.Panel1.Controls.Add(Me.Txt_IndexFilename)
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(292, 53)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = ".htm"
        Me.Label6.AutoSize = True
        Me.Panel1.Controls.Add(Me.Label6)
        '
        'Chk_AutoRefresh
        '
        Me.Chk_AutoRefresh.Location = New System.Drawing.Point(6, 78)
        Me.Chk_AutoRefresh.Size = New System.Drawing.Size(180, 20)
        Me.Chk_AutoRefresh.Name = "Chk_AutoRefresh"
        Me.Chk_AutoRefresh.Text = "Pages refresh every 5 mins"
        Me.Panel1.Controls.Add(Me.Chk_AutoRefresh)
        '
        'Chk_IncCIVAbuttons
        '
        Me.Chk_IncCIVAbuttons.Location = New System.Drawing.Point(190, 78)
        Me.Chk_IncCIVAbuttons.Size = New System.Drawing.Size(180, 20)
        Me.Chk_IncCIVAbuttons.Name = "Chk_IncCIVAbuttons"
        Me.Chk_IncCIVAbuttons.Text = "Include CIVA buttons"
        Me.Panel1.Controls.Add(Me.Chk_IncCIVAbuttons)
        '
        'Panel2
        '
        Me.Panel2.Location = New System.Drawing.Point(0, 136)
        Me.Panel2.Size = New System.Drawing.Size(380, 150)
        Me.Panel2.Name = "Panel2"
        Me.Controls.Add(Me.Panel2)
        '
        'HdrStrip_2
        '
        Me.HdrStrip_2.Location = New System.Drawing.Point(0, 0)
        Me.HdrStrip_2.Size = New System.Drawing.Size(380, 18)
        Me.HdrStrip_2.Name = "HdrStrip_2"
        Me.HdrStrip_2.Text = "Logo"
        Me.Panel2.Controls.Add(Me.HdrStrip_2)
        '
        'PicBox_Logo
        '
        Me.PicBox_Logo.Location = New System.Drawing.Point(6, 22)
        Me.PicBox_Logo.Size = New System.Drawing.Size(120, 80)
        Me.PicBox_Logo.Name = "PicBox_Logo"
        Me.PicBox_Logo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Panel2.Controls.Add(Me.PicBox_Logo)
        '
        'Txt_LogoTarget
        '
        Me.Txt_LogoTarget.Location = New System.Drawing.Point(130, 22)
        Me.Txt_LogoTarget.Size = New System.Drawing.Size(210, 20)
        Me.Txt_LogoTarget.Name = "Txt_LogoTarget"
        Me.Panel2.Controls.Add(Me.Txt_LogoTarget)
        '
        'Btn_BrowseLogo
        '
        Me.Btn_BrowseLogo.Location = New System.Drawing.Point(342, 20)
        Me.Btn_BrowseLogo.Size = New System.Drawing.Size(34, 23)
        Me.Btn_BrowseLogo.Name = "Btn_BrowseLogo"
        Me.Btn_BrowseLogo.Text = "..."
        Me.Panel2.Controls.Add(Me.Btn_BrowseLogo)
        '
        'Btn_ClearTheLogo
        '
        Me.Btn_ClearTheLogo.Location = New System.Drawing.Point(130, 46)
        Me.Btn_ClearTheLogo.Size = New System.Drawing.Size(60, 23)
        Me.Btn_ClearTheLogo.Name = "Btn_ClearTheLogo"
        Me.Btn_ClearTheLogo.Text = "Clear"
        Me.Panel2.Controls.Add(Me.Btn_ClearTheLogo)
        '
        'Lab_LogoOriginalSize
        '
        Me.Lab_LogoOriginalSize.Location = New System.Drawing.Point(130, 74)
        Me.Lab_LogoOriginalSize.Name = "Lab_LogoOriginalSize"
        Me.Lab_LogoOriginalSize.AutoSize = True
        Me.Panel2.Controls.Add(Me.Lab_LogoOriginalSize)
        '
        'Lab_ImageSize
        '
        Me.Lab_ImageSize.Location = New System.Drawing.Point(130, 92)
        Me.Lab_ImageSize.Name = "Lab_ImageSize"
        Me.Lab_ImageSize.Text = "No logo set ..."
        Me.Lab_ImageSize.AutoSize = True
        Me.Panel2.Controls.Add(Me.Lab_ImageSize)
        '
        'Lab_ImageResize
        '
        Me.Lab_ImageResize.Location = New System.Drawing.Point(130, 110)
        Me.Lab_ImageResize.Name = "Lab_ImageResize"
        Me.Lab_ImageResize.Text = "Resize ..."
        Me.Lab_ImageResize.AutoSize = True
        Me.Panel2.Controls.Add(Me.Lab_ImageResize)
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(6, 110)
        Me.Label13.Name = "Label13"
        Me.Label13.AutoSize = True
        Me.Panel2.Controls.Add(Me.Label13)
        '
        'Panel3
        '
        Me.Panel3.Location = New System.Drawing.Point(0, 288)
        Me.Panel3.Size = New System.Drawing.Size(380, 200)
        Me.Panel3.Name = "Panel3"
        Me.Controls.Add(Me.Panel3)
        '
        'HdrStrip_3
        '
        Me.HdrStrip_3.Location = New System.Drawing.Point(0, 0)
        Me.HdrStrip_3.Size = New System.Drawing.Size(380, 18)
        Me.HdrStrip_3.Name = "HdrStrip_3"
        Me.HdrStrip_3.Text = "Page headers"
        Me.Panel3.Controls.Add(Me.HdrStrip_3)
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(6, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Title"
        Me.Label2.AutoSize = True
        Me.Panel3.Controls.Add(Me.Label2)
        '
        'Txt_PageHeader1
        '
        Me.Txt_PageHeader1.Location = New System.Drawing.Point(60, 22)
        Me.Txt_PageHeader1.Size = New System.Drawing.Size(310, 44)
        Me.Txt_PageHeader1.Name = "Txt_PageHeader1"
        Me.Txt_PageHeader1.Multiline = True
        Me.Panel3.Controls.Add(Me.Txt_PageHeader1)
        '
        'Lab_HdrTxtSize
        '
        Me.Lab_HdrTxtSize.Location = New System.Drawing.Point(6, 72)
        Me.Lab_HdrTxtSize.Name = "Lab_HdrTxtSize"
        Me.Lab_HdrTxtSize.Text = "Size"
        Me.Lab_HdrTxtSize.AutoSize = True
        Me.Panel3.Controls.Add(Me.Lab_HdrTxtSize)
        '
        'TrackBar_tx1
        '
        Me.TrackBar_tx1.Location = New System.Drawing.Point(60, 68)
        Me.TrackBar_tx1.Size = New System.Drawing.Size(200, 30)
        Me.TrackBar_tx1.Name = "TrackBar_tx1"
        Me.TrackBar_tx1.Minimum = 12
        Me.TrackBar_tx1.Maximum = 48
        Me.TrackBar_tx1.Value = 24
        Me.Panel3.Controls.Add(Me.TrackBar_tx1)
        '
        'Lab_MainTitleSize
        '
        Me.Lab_MainTitleSize.Location = New System.Drawing.Point(266, 72)
        Me.Lab_MainTitleSize.Name = "Lab_MainTitleSize"
        Me.Lab_MainTitleSize.Text = "24 pt"
        Me.Lab_MainTitleSize.AutoSize = True
        Me.Panel3.Controls.Add(Me.Lab_MainTitleSize)
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(6, 104)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "Event"
        Me.Label7.AutoSize = True
        Me.Panel3.Controls.Add(Me.Label7)
        '
        'Txt_PageHeader2
        '
        Me.Txt_PageHeader2.Location = New System.Drawing.Point(60, 102)
        Me.Txt_PageHeader2.Size = New System.Drawing.Size(310, 44)
        Me.Txt_PageHeader2.Name = "Txt_PageHeader2"
        Me.Txt_PageHeader2.Multiline = True
        Me.Panel3.Controls.Add(Me.Txt_PageHeader2)
        '
        'Lab_EvtTxtSize
        '
        Me.Lab_EvtTxtSize.Location = New System.Drawing.Point(6, 152)
        Me.Lab_EvtTxtSize.Name = "Lab_EvtTxtSize"
        Me.Lab_EvtTxtSize.Text = "Size"
        Me.Lab_EvtTxtSize.AutoSize = True
        Me.Panel3.Controls.Add(Me.Lab_EvtTxtSize)
        '
        'TrackBar_tx2
        '
        Me.TrackBar_tx2.Location = New System.Drawing.Point(60, 148)
        Me.TrackBar_tx2.Size = New System.Drawing.Size(200, 30)
        Me.TrackBar_tx2.Name = "TrackBar_tx2"
        Me.TrackBar_tx2.Minimum = 10
        Me.TrackBar_tx2.Maximum = 18
        Me.TrackBar_tx2.Value = 11
        Me.Panel3.Controls.Add(Me.TrackBar_tx2)
        '
        'Lab_EventTitleSize
        '
        Me.Lab_EventTitleSize.Location = New System.Drawing.Point(266, 152)
        Me.Lab_EventTitleSize.Name = "Lab_EventTitleSize"
        Me.Lab_EventTitleSize.Text = "11 pt"
        Me.Lab_EventTitleSize.AutoSize = True
        Me.Panel3.Controls.Add(Me.Lab_EventTitleSize)
        '
        'Lab_Bold
        '
        Me.Lab_Bold.Location = New System.Drawing.Point(300, 150)
        Me.Lab_Bold.Name = "Lab_Bold"
        Me.Lab_Bold.Text = "Bold"
        Me.Lab_Bold.AutoSize = True
        Me.Panel3.Controls.Add(Me.Lab_Bold)
        '
        'Ckb_HeaderBold
        '
        Me.Ckb_HeaderBold.Location = New System.Drawing.Point(330, 70)
        Me.Ckb_HeaderBold.Size = New System.Drawing.Size(18, 18)
        Me.Ckb_HeaderBold.Name = "Ckb_HeaderBold"
        Me.Panel3.Controls.Add(Me.Ckb_HeaderBold)
        '
        'Ckb_EventBold
        '
        Me.Ckb_EventBold.Location = New System.Drawing.Point(330, 150)
        Me.Ckb_EventBold.Size = New System.Drawing.Size(18, 18)
        Me.Ckb_EventBold.Name = "Ckb_EventBold"
        Me.Panel3.Controls.Add(Me.Ckb_EventBold)
        '
        'Lab_Italics
        '
        Me.Lab_Italics.Location = New System.Drawing.Point(300, 180)
        Me.Lab_Italics.Name = "Lab_Italics"
        Me.Lab_Italics.Text = "Italic"
        Me.Lab_Italics.AutoSize = True
        Me.Panel3.Controls.Add(Me.Lab_Italics)
        '
        'Ckb_HeaderItalic
        '
        Me.Ckb_HeaderItalic.Location = New System.Drawing.Point(352, 70)
        Me.Ckb_HeaderItalic.Size = New System.Drawing.Size(18, 18)
        Me.Ckb_HeaderItalic.Name = "Ckb_HeaderItalic"
        Me.Panel3.Controls.Add(Me.Ckb_HeaderItalic)
        '
        'Ckb_EventItalic
        '
        Me.Ckb_EventItalic.Location = New System.Drawing.Point(352, 150)
        Me.Ckb_EventItalic.Size = New System.Drawing.Size(18, 18)
        Me.Ckb_EventItalic.Name = "Ckb_EventItalic"
        Me.Panel3.Controls.Add(Me.Ckb_EventItalic)
        '
        'PanTx1
        '
        Me.PanTx1.Location = New System.Drawing.Point(143, 170)
        Me.PanTx1.Size = New System.Drawing.Size(290, 26)
        Me.PanTx1.Name = "PanTx1"
        Me.PanTx1.Visible = False
        Me.Controls.Add(Me.PanTx1)
        '
        'PanTx2
        '
        Me.PanTx2.Location = New System.Drawing.Point(143, 295)
        Me.PanTx2.Size = New System.Drawing.Size(290, 22)
        Me.PanTx2.Name = "PanTx2"
        Me.PanTx2.Visible = False
        Me.Controls.Add(Me.PanTx2)
        '
        'Panel9
        '
        Me.Panel9.Location = New System.Drawing.Point(0, 490)
        Me.Panel9.Size = New System.Drawing.Size(380, 40)
        Me.Panel9.Name = "Panel9"
        Me.Controls.Add(Me.Panel9)
        '
        'HdrStrip_5
        '
        Me.HdrStrip_5.Location = New System.Drawing.Point(0, 0)
        Me.HdrStrip_5.Size = New System.Drawing.Size(380, 18)
        Me.HdrStrip_5.Name = "HdrStrip_5"
        Me.HdrStrip_5.Text = "Bullets"
        Me.Panel9.Controls.Add(Me.HdrStrip_5)
        '
        'Btn_BulletShow
        '
        Me.Btn_BulletShow.Location = New System.Drawing.Point(6, 20)
        Me.Btn_BulletShow.Size = New System.Drawing.Size(20, 20)
        Me.Btn_BulletShow.Name = "Btn_BulletShow"
        Me.Panel9.Controls.Add(Me.Btn_BulletShow)
        '
        'Lab_BulletText
        '
        Me.Lab_BulletText.Location = New System.Drawing.Point(30, 22)
        Me.Lab_BulletText.Name = "Lab_BulletText"
        Me.Lab_BulletText.Text = "Click to choose the bullet"
        Me.Lab_BulletText.AutoSize = True
        Me.Panel9.Controls.Add(Me.Lab_BulletText)
        '
        'Panel4
        '
        Me.Panel4.Location = New System.Drawing.Point(384, 24)
        Me.Panel4.Size = New System.Drawing.Size(376, 300)
        Me.Panel4.Name = "Panel4"
        Me.Controls.Add(Me.Panel4)
        '
        'HdrStrip_4
        '
        Me.HdrStrip_4.Location = New System.Drawing.Point(0, 0)
        Me.HdrStrip_4.Size = New System.Drawing.Size(376, 18)
        Me.HdrStrip_4.Name = "HdrStrip_4"
        Me.HdrStrip_4.Text = "Index Page menu items"
        Me.Panel4.Controls.Add(Me.HdrStrip_4)
        '
        'LstV_IndexItems
        '
        Me.LstV_IndexItems.Location = New System.Drawing.Point(4, 22)
        Me.LstV_IndexItems.Size = New System.Drawing.Size(330, 270)
        Me.LstV_IndexItems.Name = "LstV_IndexItems"
        Me.LstV_IndexItems.View = System.Windows.Forms.View.Details
        Me.LstV_IndexItems.FullRowSelect = True
        Me.LstV_IndexItems.HideSelection = False
        Me.LstV_IndexItems.MultiSelect = False
        Me.Panel4.Controls.Add(Me.LstV_IndexItems)
        '
        'Item
        '
        Me.Item.Width = 270
        Me.Item.Text = "Item"
        Me.LstV_IndexItems.Columns.Add(Me.Item)
        '
        'ItemText
        '
        Me.ItemText.Width = 50
        Me.ItemText.Text = "№"
        Me.LstV_IndexItems.Columns.Add(Me.ItemText)
        '
        'Btn_UpUp
        '
        Me.Btn_UpUp.Location = New System.Drawing.Point(340, 22)
        Me.Btn_UpUp.Size = New System.Drawing.Size(30, 30)
        Me.Btn_UpUp.Name = "Btn_UpUp"
        Me.Btn_UpUp.Text = "⇈"
        Me.Panel4.Controls.Add(Me.Btn_UpUp)
        '
        'Btn_Up
        '
        Me.Btn_Up.Location = New System.Drawing.Point(340, 56)
        Me.Btn_Up.Size = New System.Drawing.Size(30, 30)
        Me.Btn_Up.Name = "Btn_Up"
        Me.Btn_Up.Text = "↑"
        Me.Panel4.Controls.Add(Me.Btn_Up)
        '
        'Btn_Down
        '
        Me.Btn_Down.Location = New System.Drawing.Point(340, 90)
        Me.Btn_Down.Size = New System.Drawing.Size(30, 30)
        Me.Btn_Down.Name = "Btn_Down"
        Me.Btn_Down.Text = "↓"
        Me.Panel4.Controls.Add(Me.Btn_Down)
        '
        'Btn_DownDown
        '
        Me.Btn_DownDown.Location = New System.Drawing.Point(340, 124)
        Me.Btn_DownDown.Size = New System.Drawing.Size(30, 30)
        Me.Btn_DownDown.Name = "Btn_DownDown"
        Me.Btn_DownDown.Text = "⇊"
        Me.Panel4.Controls.Add(Me.Btn_DownDown)
        '
        'Btn_Delete
        '
        Me.Btn_Delete.Location = New System.Drawing.Point(340, 168)
        Me.Btn_Delete.Size = New System.Drawing.Size(30, 30)
        Me.Btn_Delete.Name = "Btn_Delete"
        Me.Btn_Delete.Text = "Del"
        Me.Panel4.Controls.Add(Me.Btn_Delete)
        '
        'Btn_ClearSelections
        '
        Me.Btn_ClearSelections.Location = New System.Drawing.Point(340, 202)
        Me.Btn_ClearSelections.Size = New System.Drawing.Size(30, 30)
        Me.Btn_ClearSelections.Name = "Btn_ClearSelections"
        Me.Btn_ClearSelections.Text = "Clr"
        Me.Panel4.Controls.Add(Me.Btn_ClearSelections)
        '
        'Separator_Panel
        '
        Me.Separator_Panel.Location = New System.Drawing.Point(0, 129)
        Me.Separator_Panel.Size = New System.Drawing.Size(376, 50)
        Me.Separator_Panel.Name = "Separator_Panel"
        Me.Separator_Panel.Visible = False
        Me.Separator_Panel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.Separator_Panel)
        ' In front of the item list it opens over.
        Me.Separator_Panel.BringToFront()
        '
        'Lab_Tx
        '
        Me.Lab_Tx.Location = New System.Drawing.Point(10, 6)
        Me.Lab_Tx.Name = "Lab_Tx"
        Me.Lab_Tx.AutoSize = True
        Me.Separator_Panel.Controls.Add(Me.Lab_Tx)
        '
        'CmboNum
        '
        Me.CmboNum.Location = New System.Drawing.Point(85, 10)
        Me.CmboNum.Size = New System.Drawing.Size(44, 21)
        Me.CmboNum.Name = "CmboNum"
        Me.CmboNum.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Separator_Panel.Controls.Add(Me.CmboNum)
        '
        'Btn_InsertSep
        '
        Me.Btn_InsertSep.Location = New System.Drawing.Point(132, 4)
        Me.Btn_InsertSep.Size = New System.Drawing.Size(56, 35)
        Me.Btn_InsertSep.Name = "Btn_InsertSep"
        Me.Btn_InsertSep.Text = "Insert"
        Me.Separator_Panel.Controls.Add(Me.Btn_InsertSep)
        '
        'Lab_Explain
        '
        Me.Lab_Explain.Location = New System.Drawing.Point(191, 7)
        Me.Lab_Explain.Name = "Lab_Explain"
        Me.Lab_Explain.AutoSize = True
        Me.Separator_Panel.Controls.Add(Me.Lab_Explain)
        '
        'Btn_CancelSeparator
        '
        Me.Btn_CancelSeparator.Location = New System.Drawing.Point(290, 9)
        Me.Btn_CancelSeparator.Size = New System.Drawing.Size(60, 23)
        Me.Btn_CancelSeparator.Name = "Btn_CancelSeparator"
        Me.Btn_CancelSeparator.Text = "Cancel"
        Me.Separator_Panel.Controls.Add(Me.Btn_CancelSeparator)
        '
        'Pan_EditChange
        '
        Me.Pan_EditChange.Location = New System.Drawing.Point(384, 326)
        Me.Pan_EditChange.Size = New System.Drawing.Size(376, 160)
        Me.Pan_EditChange.Name = "Pan_EditChange"
        Me.Controls.Add(Me.Pan_EditChange)
        '
        'Lab_ToDo
        '
        Me.Lab_ToDo.Location = New System.Drawing.Point(4, 4)
        Me.Lab_ToDo.Name = "Lab_ToDo"
        Me.Lab_ToDo.AutoSize = True
        Me.Pan_EditChange.Controls.Add(Me.Lab_ToDo)
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(4, 26)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "Title"
        Me.Label5.AutoSize = True
        Me.Pan_EditChange.Controls.Add(Me.Label5)
        '
        'Txt_SetItemTitle
        '
        Me.Txt_SetItemTitle.Location = New System.Drawing.Point(50, 24)
        Me.Txt_SetItemTitle.Size = New System.Drawing.Size(320, 20)
        Me.Txt_SetItemTitle.Name = "Txt_SetItemTitle"
        Me.Pan_EditChange.Controls.Add(Me.Txt_SetItemTitle)
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(4, 52)
        Me.Label15.Name = "Label15"
        Me.Label15.Text = "Link"
        Me.Label15.AutoSize = True
        Me.Pan_EditChange.Controls.Add(Me.Label15)
        '
        'Txt_SetItemLink
        '
        Me.Txt_SetItemLink.Location = New System.Drawing.Point(50, 50)
        Me.Txt_SetItemLink.Size = New System.Drawing.Size(250, 20)
        Me.Txt_SetItemLink.Name = "Txt_SetItemLink"
        Me.Pan_EditChange.Controls.Add(Me.Txt_SetItemLink)
        '
        'Btn_BrowseLinkInternal
        '
        Me.Btn_BrowseLinkInternal.Location = New System.Drawing.Point(302, 48)
        Me.Btn_BrowseLinkInternal.Size = New System.Drawing.Size(34, 23)
        Me.Btn_BrowseLinkInternal.Name = "Btn_BrowseLinkInternal"
        Me.Btn_BrowseLinkInternal.Text = "File"
        Me.Pan_EditChange.Controls.Add(Me.Btn_BrowseLinkInternal)
        '
        'Btn_BrowseLinkExternal
        '
        Me.Btn_BrowseLinkExternal.Location = New System.Drawing.Point(338, 48)
        Me.Btn_BrowseLinkExternal.Size = New System.Drawing.Size(34, 23)
        Me.Btn_BrowseLinkExternal.Name = "Btn_BrowseLinkExternal"
        Me.Btn_BrowseLinkExternal.Text = "URL"
        Me.Pan_EditChange.Controls.Add(Me.Btn_BrowseLinkExternal)
        '
        'Btn_PostItem
        '
        Me.Btn_PostItem.Location = New System.Drawing.Point(50, 78)
        Me.Btn_PostItem.Size = New System.Drawing.Size(120, 36)
        Me.Btn_PostItem.Name = "Btn_PostItem"
        Me.Pan_EditChange.Controls.Add(Me.Btn_PostItem)
        '
        'Btn_SelectForEdit
        '
        Me.Btn_SelectForEdit.Location = New System.Drawing.Point(176, 78)
        Me.Btn_SelectForEdit.Size = New System.Drawing.Size(90, 36)
        Me.Btn_SelectForEdit.Name = "Btn_SelectForEdit"
        Me.Btn_SelectForEdit.Text = "Edit selected"
        Me.Pan_EditChange.Controls.Add(Me.Btn_SelectForEdit)
        '
        'Btn_ClearNewItem
        '
        Me.Btn_ClearNewItem.Location = New System.Drawing.Point(272, 78)
        Me.Btn_ClearNewItem.Size = New System.Drawing.Size(60, 36)
        Me.Btn_ClearNewItem.Name = "Btn_ClearNewItem"
        Me.Btn_ClearNewItem.Text = "Clear"
        Me.Pan_EditChange.Controls.Add(Me.Btn_ClearNewItem)
        '
        'Btn_Separator
        '
        Me.Btn_Separator.Location = New System.Drawing.Point(50, 118)
        Me.Btn_Separator.Size = New System.Drawing.Size(90, 23)
        Me.Btn_Separator.Name = "Btn_Separator"
        Me.Btn_Separator.Text = "Separator ..."
        Me.Pan_EditChange.Controls.Add(Me.Btn_Separator)
        '
        'Btn_AddKeyReports
        '
        Me.Btn_AddKeyReports.Location = New System.Drawing.Point(146, 118)
        Me.Btn_AddKeyReports.Size = New System.Drawing.Size(130, 23)
        Me.Btn_AddKeyReports.Name = "Btn_AddKeyReports"
        Me.Btn_AddKeyReports.Text = "Add key reports ..."
        Me.Pan_EditChange.Controls.Add(Me.Btn_AddKeyReports)
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(4, 140)
        Me.Label10.Name = "Label10"
        Me.Label10.AutoSize = True
        Me.Pan_EditChange.Controls.Add(Me.Label10)
        '
        'Panel5
        '
        Me.Panel5.Location = New System.Drawing.Point(384, 488)
        Me.Panel5.Size = New System.Drawing.Size(376, 42)
        Me.Panel5.Name = "Panel5"
        Me.Controls.Add(Me.Panel5)
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(4, 4)
        Me.Label11.Name = "Label11"
        Me.Label11.AutoSize = True
        Me.Panel5.Controls.Add(Me.Label11)
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(4, 22)
        Me.Label12.Name = "Label12"
        Me.Label12.AutoSize = True
        Me.Panel5.Controls.Add(Me.Label12)
        '
        'Panel7
        '
        Me.Panel7.Location = New System.Drawing.Point(0, 532)
        Me.Panel7.Size = New System.Drawing.Size(760, 40)
        Me.Panel7.Name = "Panel7"
        Me.Controls.Add(Me.Panel7)
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(4, 12)
        Me.Label14.Name = "Label14"
        Me.Label14.AutoSize = True
        Me.Panel7.Controls.Add(Me.Label14)
        '
        'Btn_PreviewIndexPage
        '
        Me.Btn_PreviewIndexPage.Location = New System.Drawing.Point(470, 6)
        Me.Btn_PreviewIndexPage.Size = New System.Drawing.Size(140, 28)
        Me.Btn_PreviewIndexPage.Name = "Btn_PreviewIndexPage"
        Me.Btn_PreviewIndexPage.Text = "Show in browser"
        Me.Panel7.Controls.Add(Me.Btn_PreviewIndexPage)
        '
        'Btn_SaveAndClose
        '
        Me.Btn_SaveAndClose.Location = New System.Drawing.Point(620, 6)
        Me.Btn_SaveAndClose.Size = New System.Drawing.Size(130, 28)
        Me.Btn_SaveAndClose.Name = "Btn_SaveAndClose"
        Me.Btn_SaveAndClose.Text = "Save and close"
        Me.Panel7.Controls.Add(Me.Btn_SaveAndClose)
        '
        'Panel8
        '
        Me.Panel8.Location = New System.Drawing.Point(0, 572)
        Me.Panel8.Size = New System.Drawing.Size(760, 4)
        Me.Panel8.Name = "Panel8"
        Me.Controls.Add(Me.Panel8)
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(0, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.AutoSize = True
        Me.Panel8.Controls.Add(Me.Label8)
        '
        'Frm_WebIndexPage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Honeydew
        Me.ClientSize = New System.Drawing.Size(760, 576)
        Me.ContextMenuStrip = Me.ContextMenuStrip1
        Me.MainMenuStrip = Me.MenuStrip1
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Web Index Page"
        Me.Name = "Frm_WebIndexPage"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

End Class
