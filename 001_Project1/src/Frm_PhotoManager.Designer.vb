<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_PhotoManager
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_PhotoManager))
        Me.HelpSystemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenu_AddPhotos = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem_Delete = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenu_ListPhotos = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStrip_Logo = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintPageSizeAndMargins = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem_Output = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_Photo = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_Highlight = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItemImpExp = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemArchiveExport = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemArchiveImport = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.Btn_DeletePhoto = New System.Windows.Forms.Button()
        Me.Combo_ACROphotos = New System.Windows.Forms.ComboBox()
        Me.Rad_ThisContestPics = New System.Windows.Forms.RadioButton()
        Me.Lab_NTEgraphic = New System.Windows.Forms.Label()
        Me.Lab_NTEwords = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Rad_AllStoredPics = New System.Windows.Forms.RadioButton()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Lab_NTEhaspic = New System.Windows.Forms.Label()
        Me.Lab_NumITEnopic = New System.Windows.Forms.Label()
        Me.Lab_NumITEhaspic = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.Btn_Archive = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Btn_PrintSetup = New System.Windows.Forms.Button()
        Me.Btn_USB = New System.Windows.Forms.Button()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Lab_PhotoDisplayArea = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.UtilitiesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_AddPics = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_DelPic = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_ImpExp = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_ArchiveImp = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_ArchiveExp = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Output = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_PrevList = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_PrintList = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Logo = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Margins = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_Photo = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Highlight = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Info = New System.Windows.Forms.ToolStripMenuItem()
        Me.Pbox = New System.Windows.Forms.PictureBox()
        Me.ArchiveList = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ArchiveMenuImp = New System.Windows.Forms.ToolStripMenuItem()
        Me.ArchiveMenuExp = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.HdrStrip_1 = New System.Windows.Forms.Label()
        Me.HdrStrip_5 = New System.Windows.Forms.Label()
        Me.Timer_DropList = New System.Windows.Forms.Timer(Me.components)
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Btn_ListStored = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.Btn_NewPhoto = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Btn_CloseForm = New System.Windows.Forms.Button()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.Pbox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ArchiveList.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'HelpSystemToolStripMenuItem
        '
        Me.HelpSystemToolStripMenuItem.Name = "HelpSystemToolStripMenuItem"
        Me.HelpSystemToolStripMenuItem.Size = New System.Drawing.Size(254, 22)
        Me.HelpSystemToolStripMenuItem.Text = "Instructions for this form"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.BackColor = System.Drawing.Color.Honeydew
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenu_AddPhotos, Me.ToolStripMenuItem_Delete, Me.ToolStripMenu_ListPhotos, Me.ToolStripSeparator3, Me.ToolStrip_Logo, Me.PrintPageSizeAndMargins, Me.ToolStripMenuItem_Output, Me.ToolStrip_Photo, Me.ToolStrip_Highlight, Me.ToolStripSeparator4, Me.ToolStripMenuItemImpExp, Me.ToolStripMenuItemArchiveExport, Me.ToolStripMenuItemArchiveImport, Me.HelpSystemToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.ShowImageMargin = False
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(255, 280)
        '
        'ToolStripMenu_AddPhotos
        '
        Me.ToolStripMenu_AddPhotos.Name = "ToolStripMenu_AddPhotos"
        Me.ToolStripMenu_AddPhotos.Size = New System.Drawing.Size(254, 22)
        Me.ToolStripMenu_AddPhotos.Text = "Add new photos"
        '
        'ToolStripMenuItem_Delete
        '
        Me.ToolStripMenuItem_Delete.Name = "ToolStripMenuItem_Delete"
        Me.ToolStripMenuItem_Delete.Size = New System.Drawing.Size(254, 22)
        Me.ToolStripMenuItem_Delete.Text = "Delete this photo"
        '
        'ToolStripMenu_ListPhotos
        '
        Me.ToolStripMenu_ListPhotos.Name = "ToolStripMenu_ListPhotos"
        Me.ToolStripMenu_ListPhotos.Size = New System.Drawing.Size(254, 22)
        Me.ToolStripMenu_ListPhotos.Text = "List photos from this event"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(251, 6)
        '
        'ToolStrip_Logo
        '
        Me.ToolStrip_Logo.Name = "ToolStrip_Logo"
        Me.ToolStrip_Logo.Size = New System.Drawing.Size(254, 22)
        Me.ToolStrip_Logo.Text = "Logo control"
        '
        'PrintPageSizeAndMargins
        '
        Me.PrintPageSizeAndMargins.Name = "PrintPageSizeAndMargins"
        Me.PrintPageSizeAndMargins.Size = New System.Drawing.Size(254, 22)
        Me.PrintPageSizeAndMargins.Text = "Print page size and margins"
        '
        'ToolStripMenuItem_Output
        '
        Me.ToolStripMenuItem_Output.Name = "ToolStripMenuItem_Output"
        Me.ToolStripMenuItem_Output.Size = New System.Drawing.Size(254, 22)
        Me.ToolStripMenuItem_Output.Text = "Photo printing and web Output"
        '
        'ToolStrip_Photo
        '
        Me.ToolStrip_Photo.Name = "ToolStrip_Photo"
        Me.ToolStrip_Photo.Size = New System.Drawing.Size(254, 22)
        Me.ToolStrip_Photo.Text = "Pilot photos on - click to turn off"
        '
        'ToolStrip_Highlight
        '
        Me.ToolStrip_Highlight.Name = "ToolStrip_Highlight"
        Me.ToolStrip_Highlight.Size = New System.Drawing.Size(254, 22)
        Me.ToolStrip_Highlight.Text = "Print highlighter on - click to turn off"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(251, 6)
        '
        'ToolStripMenuItemImpExp
        '
        Me.ToolStripMenuItemImpExp.Name = "ToolStripMenuItemImpExp"
        Me.ToolStripMenuItemImpExp.Size = New System.Drawing.Size(254, 22)
        Me.ToolStripMenuItemImpExp.Text = "Photo transfers via USB"
        '
        'ToolStripMenuItemArchiveExport
        '
        Me.ToolStripMenuItemArchiveExport.Name = "ToolStripMenuItemArchiveExport"
        Me.ToolStripMenuItemArchiveExport.Size = New System.Drawing.Size(254, 22)
        Me.ToolStripMenuItemArchiveExport.Text = "Export some photos to the DRARATIA Archive"
        '
        'ToolStripMenuItemArchiveImport
        '
        Me.ToolStripMenuItemArchiveImport.Name = "ToolStripMenuItemArchiveImport"
        Me.ToolStripMenuItemArchiveImport.Size = New System.Drawing.Size(254, 22)
        Me.ToolStripMenuItemArchiveImport.Text = "Import some photos from the DRARATIA Archive"
        '
        'Btn_DeletePhoto
        '
        Me.Btn_DeletePhoto.BackgroundImage = CType(resources.GetObject("Btn_DeletePhoto.BackgroundImage"), System.Drawing.Image)
        Me.Btn_DeletePhoto.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_DeletePhoto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_DeletePhoto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_DeletePhoto.ForeColor = System.Drawing.Color.DarkRed
        Me.Btn_DeletePhoto.Location = New System.Drawing.Point(159, 76)
        Me.Btn_DeletePhoto.Name = "Btn_DeletePhoto"
        Me.Btn_DeletePhoto.Size = New System.Drawing.Size(110, 23)
        Me.Btn_DeletePhoto.TabIndex = 5
        Me.Btn_DeletePhoto.Text = "Remove a photo"
        Me.Btn_DeletePhoto.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Btn_DeletePhoto, "Delete this photo from the DRARATIA photo folder")
        Me.Btn_DeletePhoto.UseVisualStyleBackColor = True
        '
        'Combo_ACROphotos
        '
        Me.Combo_ACROphotos.BackColor = System.Drawing.Color.Honeydew
        Me.Combo_ACROphotos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_ACROphotos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Combo_ACROphotos.FormattingEnabled = True
        Me.Combo_ACROphotos.Location = New System.Drawing.Point(14, 81)
        Me.Combo_ACROphotos.MaxDropDownItems = 25
        Me.Combo_ACROphotos.Name = "Combo_ACROphotos"
        Me.Combo_ACROphotos.Size = New System.Drawing.Size(253, 21)
        Me.Combo_ACROphotos.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.Combo_ACROphotos, "Select and display a photo from the DRARATIA photos folder")
        '
        'Rad_ThisContestPics
        '
        Me.Rad_ThisContestPics.AutoSize = True
        Me.Rad_ThisContestPics.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rad_ThisContestPics.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Rad_ThisContestPics.Location = New System.Drawing.Point(47, 106)
        Me.Rad_ThisContestPics.Name = "Rad_ThisContestPics"
        Me.Rad_ThisContestPics.Size = New System.Drawing.Size(105, 17)
        Me.Rad_ThisContestPics.TabIndex = 5
        Me.Rad_ThisContestPics.TabStop = True
        Me.Rad_ThisContestPics.Text = "In this event only"
        Me.ToolTip1.SetToolTip(Me.Rad_ThisContestPics, "Only show stored DRARATIA photos from this event")
        Me.Rad_ThisContestPics.UseVisualStyleBackColor = True
        '
        'Lab_NTEgraphic
        '
        Me.Lab_NTEgraphic.AutoSize = True
        Me.Lab_NTEgraphic.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_NTEgraphic.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_NTEgraphic.Location = New System.Drawing.Point(17, 60)
        Me.Lab_NTEgraphic.Name = "Lab_NTEgraphic"
        Me.Lab_NTEgraphic.Size = New System.Drawing.Size(13, 13)
        Me.Lab_NTEgraphic.TabIndex = 2
        Me.Lab_NTEgraphic.Text = "♯"
        '
        'Lab_NTEwords
        '
        Me.Lab_NTEwords.AutoSize = True
        Me.Lab_NTEwords.BackColor = System.Drawing.Color.Transparent
        Me.Lab_NTEwords.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_NTEwords.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_NTEwords.Location = New System.Drawing.Point(42, 61)
        Me.Lab_NTEwords.Name = "Lab_NTEwords"
        Me.Lab_NTEwords.Size = New System.Drawing.Size(183, 13)
        Me.Lab_NTEwords.TabIndex = 2
        Me.Lab_NTEwords.Text = "Not in this event but a photo is stored"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(12, 108)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(33, 13)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "View:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label8.Location = New System.Drawing.Point(16, 28)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(14, 15)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "●"
        '
        'Rad_AllStoredPics
        '
        Me.Rad_AllStoredPics.AutoSize = True
        Me.Rad_AllStoredPics.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rad_AllStoredPics.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Rad_AllStoredPics.Location = New System.Drawing.Point(162, 106)
        Me.Rad_AllStoredPics.Name = "Rad_AllStoredPics"
        Me.Rad_AllStoredPics.Size = New System.Drawing.Size(103, 17)
        Me.Rad_AllStoredPics.TabIndex = 5
        Me.Rad_AllStoredPics.TabStop = True
        Me.Rad_AllStoredPics.Text = "All stored photos"
        Me.ToolTip1.SetToolTip(Me.Rad_AllStoredPics, "Show all stored DRARATIA photos in this computer")
        Me.Rad_AllStoredPics.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label7.Location = New System.Drawing.Point(42, 46)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(180, 13)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "In this event but has no photo stored"
        '
        'Lab_NTEhaspic
        '
        Me.Lab_NTEhaspic.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_NTEhaspic.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_NTEhaspic.Location = New System.Drawing.Point(227, 61)
        Me.Lab_NTEhaspic.Name = "Lab_NTEhaspic"
        Me.Lab_NTEhaspic.Size = New System.Drawing.Size(25, 12)
        Me.Lab_NTEhaspic.TabIndex = 2
        Me.Lab_NTEhaspic.Text = "123"
        Me.Lab_NTEhaspic.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Lab_NumITEnopic
        '
        Me.Lab_NumITEnopic.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_NumITEnopic.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_NumITEnopic.Location = New System.Drawing.Point(227, 46)
        Me.Lab_NumITEnopic.Name = "Lab_NumITEnopic"
        Me.Lab_NumITEnopic.Size = New System.Drawing.Size(25, 12)
        Me.Lab_NumITEnopic.TabIndex = 2
        Me.Lab_NumITEnopic.Text = "123"
        Me.Lab_NumITEnopic.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Lab_NumITEhaspic
        '
        Me.Lab_NumITEhaspic.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_NumITEhaspic.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_NumITEhaspic.Location = New System.Drawing.Point(227, 31)
        Me.Lab_NumITEhaspic.Name = "Lab_NumITEhaspic"
        Me.Lab_NumITEhaspic.Size = New System.Drawing.Size(25, 12)
        Me.Lab_NumITEhaspic.TabIndex = 2
        Me.Lab_NumITEhaspic.Text = "123"
        Me.Lab_NumITEhaspic.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label5.Location = New System.Drawing.Point(42, 31)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(177, 13)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "In this event and has a photo stored"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label2.Location = New System.Drawing.Point(16, 43)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(14, 15)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "□"
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'Btn_Archive
        '
        Me.Btn_Archive.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_Archive.Location = New System.Drawing.Point(295, 389)
        Me.Btn_Archive.Name = "Btn_Archive"
        Me.Btn_Archive.Size = New System.Drawing.Size(138, 23)
        Me.Btn_Archive.TabIndex = 112
        Me.Btn_Archive.Text = "The Online Photo Archive"
        Me.ToolTip1.SetToolTip(Me.Btn_Archive, "Use the online photo archive to get" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "copies of st" & _
                "ored DRARATIA photos, or" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "upload your own photos " & _
                "to the archive")
        Me.Btn_Archive.UseVisualStyleBackColor = True
        '
        'Btn_PrintSetup
        '
        Me.Btn_PrintSetup.BackgroundImage = My.Resources.Resources.btn_printer0
        Me.Btn_PrintSetup.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_PrintSetup.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_PrintSetup.Location = New System.Drawing.Point(121, 389)
        Me.Btn_PrintSetup.Name = "Btn_PrintSetup"
        Me.Btn_PrintSetup.Size = New System.Drawing.Size(166, 23)
        Me.Btn_PrintSetup.TabIndex = 110
        Me.Btn_PrintSetup.Text = "    Preview / Print some photos"
        Me.Btn_PrintSetup.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Btn_PrintSetup, "Print or create a web" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "page of your p" & _
                "hotos")
        Me.Btn_PrintSetup.UseVisualStyleBackColor = True
        '
        'Btn_USB
        '
        Me.Btn_USB.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_USB.Image = CType(resources.GetObject("Btn_USB.Image"), System.Drawing.Image)
        Me.Btn_USB.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_USB.Location = New System.Drawing.Point(159, 116)
        Me.Btn_USB.Name = "Btn_USB"
        Me.Btn_USB.Size = New System.Drawing.Size(110, 23)
        Me.Btn_USB.TabIndex = 544
        Me.Btn_USB.Text = "Photo transfers"
        Me.Btn_USB.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Btn_USB, "Transfer some preparaed 660 x 933px DRARATIA" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "photos ou" & _
                "t to or in from a USB memory stick")
        Me.Btn_USB.UseVisualStyleBackColor = True
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = CType(resources.GetObject("PictureBox2.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox2.Location = New System.Drawing.Point(11, 79)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox2.TabIndex = 108
        Me.PictureBox2.TabStop = False
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(35, 73)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(122, 28)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Delete this photo from your computer"
        '
        'Lab_PhotoDisplayArea
        '
        Me.Lab_PhotoDisplayArea.AutoSize = True
        Me.Lab_PhotoDisplayArea.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Lab_PhotoDisplayArea.ForeColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(168, Byte), Integer))
        Me.Lab_PhotoDisplayArea.Location = New System.Drawing.Point(48, 178)
        Me.Lab_PhotoDisplayArea.Name = "Lab_PhotoDisplayArea"
        Me.Lab_PhotoDisplayArea.Size = New System.Drawing.Size(126, 13)
        Me.Lab_PhotoDisplayArea.TabIndex = 2
        Me.Lab_PhotoDisplayArea.Text = "DRARATIA photo display area"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.MenuStrip1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UtilitiesToolStripMenuItem, Me.ToolStripMenuItem6, Me.Menu_Info})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(528, 24)
        Me.MenuStrip1.TabIndex = 543
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'UtilitiesToolStripMenuItem
        '
        Me.UtilitiesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_AddPics, Me.Menu_DelPic, Me.ToolStripSeparator5, Me.Menu_ImpExp, Me.Menu_ArchiveImp, Me.Menu_ArchiveExp})
        Me.UtilitiesToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UtilitiesToolStripMenuItem.Image = My.Resources.Resources.menu_toolbox1
        Me.UtilitiesToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.UtilitiesToolStripMenuItem.Name = "UtilitiesToolStripMenuItem"
        Me.UtilitiesToolStripMenuItem.Size = New System.Drawing.Size(72, 20)
        Me.UtilitiesToolStripMenuItem.Text = "Toolbox"
        '
        'Menu_AddPics
        '
        Me.Menu_AddPics.Image = CType(resources.GetObject("Menu_AddPics.Image"), System.Drawing.Image)
        Me.Menu_AddPics.Name = "Menu_AddPics"
        Me.Menu_AddPics.Size = New System.Drawing.Size(244, 22)
        Me.Menu_AddPics.Text = "Add new photos"
        '
        'Menu_DelPic
        '
        Me.Menu_DelPic.Image = CType(resources.GetObject("Menu_DelPic.Image"), System.Drawing.Image)
        Me.Menu_DelPic.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Menu_DelPic.Name = "Menu_DelPic"
        Me.Menu_DelPic.Size = New System.Drawing.Size(244, 22)
        Me.Menu_DelPic.Text = "Delete this photo"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(241, 6)
        '
        'Menu_ImpExp
        '
        Me.Menu_ImpExp.Image = CType(resources.GetObject("Menu_ImpExp.Image"), System.Drawing.Image)
        Me.Menu_ImpExp.Name = "Menu_ImpExp"
        Me.Menu_ImpExp.Size = New System.Drawing.Size(244, 22)
        Me.Menu_ImpExp.Text = "Photo transfers via USB"
        '
        'Menu_ArchiveImp
        '
        Me.Menu_ArchiveImp.Image = CType(resources.GetObject("Menu_ArchiveImp.Image"), System.Drawing.Image)
        Me.Menu_ArchiveImp.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Menu_ArchiveImp.Name = "Menu_ArchiveImp"
        Me.Menu_ArchiveImp.Size = New System.Drawing.Size(244, 22)
        Me.Menu_ArchiveImp.Text = "Import from the online photo Archive"
        '
        'Menu_ArchiveExp
        '
        Me.Menu_ArchiveExp.Image = CType(resources.GetObject("Menu_ArchiveExp.Image"), System.Drawing.Image)
        Me.Menu_ArchiveExp.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Menu_ArchiveExp.Name = "Menu_ArchiveExp"
        Me.Menu_ArchiveExp.Size = New System.Drawing.Size(244, 22)
        Me.Menu_ArchiveExp.Text = "Export to the online photo Archive"
        Me.Menu_ArchiveExp.ToolTipText = "Use the DRARATIA online" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "photographs Archive"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_Output, Me.ToolStripSeparator8, Me.Menu_PrevList, Me.Menu_PrintList, Me.Menu_Logo, Me.Menu_Margins, Me.ToolStripSeparator7, Me.Menu_Photo, Me.Menu_Highlight})
        Me.ToolStripMenuItem6.Image = My.Resources.Resources.menu_output2
        Me.ToolStripMenuItem6.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(62, 20)
        Me.ToolStripMenuItem6.Text = "Output"
        '
        'Menu_Output
        '
        Me.Menu_Output.Image = CType(resources.GetObject("Menu_Output.Image"), System.Drawing.Image)
        Me.Menu_Output.Name = "Menu_Output"
        Me.Menu_Output.Size = New System.Drawing.Size(246, 22)
        Me.Menu_Output.Text = "Preview / print some photos"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(243, 6)
        '
        'Menu_PrevList
        '
        Me.Menu_PrevList.Image = CType(resources.GetObject("Menu_PrevList.Image"), System.Drawing.Image)
        Me.Menu_PrevList.Name = "Menu_PrevList"
        Me.Menu_PrevList.Size = New System.Drawing.Size(246, 22)
        Me.Menu_PrevList.Text = "Preview list of photos from this event"
        '
        'Menu_PrintList
        '
        Me.Menu_PrintList.Image = CType(resources.GetObject("Menu_PrintList.Image"), System.Drawing.Image)
        Me.Menu_PrintList.Name = "Menu_PrintList"
        Me.Menu_PrintList.Size = New System.Drawing.Size(246, 22)
        Me.Menu_PrintList.Text = "Print list of photos from this event"
        '
        'Menu_Logo
        '
        Me.Menu_Logo.Image = CType(resources.GetObject("Menu_Logo.Image"), System.Drawing.Image)
        Me.Menu_Logo.Name = "Menu_Logo"
        Me.Menu_Logo.Size = New System.Drawing.Size(246, 22)
        Me.Menu_Logo.Text = "Logo control"
        '
        'Menu_Margins
        '
        Me.Menu_Margins.Image = CType(resources.GetObject("Menu_Margins.Image"), System.Drawing.Image)
        Me.Menu_Margins.Name = "Menu_Margins"
        Me.Menu_Margins.Size = New System.Drawing.Size(246, 22)
        Me.Menu_Margins.Text = "Print page size and margins"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(243, 6)
        '
        'Menu_Photo
        '
        Me.Menu_Photo.Name = "Menu_Photo"
        Me.Menu_Photo.Size = New System.Drawing.Size(246, 22)
        Me.Menu_Photo.Text = "Pilot photos on - click to turn off"
        '
        'Menu_Highlight
        '
        Me.Menu_Highlight.Name = "Menu_Highlight"
        Me.Menu_Highlight.Size = New System.Drawing.Size(246, 22)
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
        'Pbox
        '
        Me.Pbox.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Pbox.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Pbox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pbox.InitialImage = Nothing
        Me.Pbox.Location = New System.Drawing.Point(8, 70)
        Me.Pbox.Name = "Pbox"
        Me.Pbox.Size = New System.Drawing.Size(220, 311)
        Me.Pbox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pbox.TabIndex = 0
        Me.Pbox.TabStop = False
        Me.Pbox.WaitOnLoad = True
        '
        'ArchiveList
        '
        Me.ArchiveList.AutoSize = False
        Me.ArchiveList.BackColor = System.Drawing.Color.Honeydew
        Me.ArchiveList.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ArchiveList.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ArchiveMenuImp, Me.ArchiveMenuExp})
        Me.ArchiveList.Name = "CtxMenuOutput"
        Me.ArchiveList.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ArchiveList.ShowImageMargin = False
        Me.ArchiveList.Size = New System.Drawing.Size(167, 48)
        '
        'ArchiveMenuImp
        '
        Me.ArchiveMenuImp.Name = "ArchiveMenuImp"
        Me.ArchiveMenuImp.Size = New System.Drawing.Size(193, 22)
        Me.ArchiveMenuImp.Text = "Import photos from the Archive"
        Me.ArchiveMenuImp.ToolTipText = "Open the Archive Manager" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to Import s" & _
            "ome photos"
        '
        'ArchiveMenuExp
        '
        Me.ArchiveMenuExp.Name = "ArchiveMenuExp"
        Me.ArchiveMenuExp.Size = New System.Drawing.Size(193, 22)
        Me.ArchiveMenuExp.Text = "Export photos to the Archive"
        Me.ArchiveMenuExp.ToolTipText = "Open the Archive Manager" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to Export s" & _
            "ome photos"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Rad_ThisContestPics)
        Me.Panel1.Controls.Add(Me.HdrStrip_1)
        Me.Panel1.Controls.Add(Me.Lab_NTEgraphic)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.Lab_NTEwords)
        Me.Panel1.Controls.Add(Me.Combo_ACROphotos)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Rad_AllStoredPics)
        Me.Panel1.Controls.Add(Me.Lab_NumITEhaspic)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Lab_NumITEnopic)
        Me.Panel1.Controls.Add(Me.Lab_NTEhaspic)
        Me.Panel1.Location = New System.Drawing.Point(238, 37)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(283, 135)
        Me.Panel1.TabIndex = 545
        '
        'HdrStrip_1
        '
        Me.HdrStrip_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HdrStrip_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HdrStrip_1.ForeColor = System.Drawing.Color.White
        Me.HdrStrip_1.Location = New System.Drawing.Point(0, 0)
        Me.HdrStrip_1.Name = "HdrStrip_1"
        Me.HdrStrip_1.Size = New System.Drawing.Size(282, 23)
        Me.HdrStrip_1.TabIndex = 551
        Me.HdrStrip_1.Text = "  Select the source range of Photos:"
        Me.HdrStrip_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HdrStrip_5
        '
        Me.HdrStrip_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HdrStrip_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HdrStrip_5.ForeColor = System.Drawing.Color.White
        Me.HdrStrip_5.Location = New System.Drawing.Point(7, 37)
        Me.HdrStrip_5.Name = "HdrStrip_5"
        Me.HdrStrip_5.Size = New System.Drawing.Size(221, 23)
        Me.HdrStrip_5.TabIndex = 551
        Me.HdrStrip_5.Text = "  Stored photos"
        Me.HdrStrip_5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.Label3)
        Me.Panel5.Controls.Add(Me.Btn_ListStored)
        Me.Panel5.Controls.Add(Me.PictureBox1)
        Me.Panel5.Controls.Add(Me.PictureBox2)
        Me.Panel5.Controls.Add(Me.Label1)
        Me.Panel5.Controls.Add(Me.Label11)
        Me.Panel5.Controls.Add(Me.PictureBox5)
        Me.Panel5.Controls.Add(Me.Btn_NewPhoto)
        Me.Panel5.Controls.Add(Me.Label9)
        Me.Panel5.Controls.Add(Me.Btn_DeletePhoto)
        Me.Panel5.Controls.Add(Me.PictureBox4)
        Me.Panel5.Controls.Add(Me.Btn_USB)
        Me.Panel5.Controls.Add(Me.Label10)
        Me.Panel5.Location = New System.Drawing.Point(238, 179)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(282, 202)
        Me.Panel5.TabIndex = 546
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(37, 113)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(122, 31)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Import / Export photos via removable memory"
        '
        'Btn_ListStored
        '
        Me.Btn_ListStored.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_ListStored.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_ListStored.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn_ListStored.Image = CType(resources.GetObject("Btn_ListStored.Image"), System.Drawing.Image)
        Me.Btn_ListStored.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_ListStored.Location = New System.Drawing.Point(159, 156)
        Me.Btn_ListStored.Name = "Btn_ListStored"
        Me.Btn_ListStored.Size = New System.Drawing.Size(110, 23)
        Me.Btn_ListStored.TabIndex = 117
        Me.Btn_ListStored.Text = "Make a Survey"
        Me.Btn_ListStored.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Btn_ListStored.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox1.Location = New System.Drawing.Point(14, 116)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(16, 20)
        Me.PictureBox1.TabIndex = 108
        Me.PictureBox1.TabStop = False
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(35, 153)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(122, 28)
        Me.Label11.TabIndex = 2
        Me.Label11.Text = "Print a List of stored and missing contest photos"
        '
        'PictureBox5
        '
        Me.PictureBox5.BackgroundImage = CType(resources.GetObject("PictureBox5.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox5.Location = New System.Drawing.Point(12, 159)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox5.TabIndex = 108
        Me.PictureBox5.TabStop = False
        '
        'Btn_NewPhoto
        '
        Me.Btn_NewPhoto.BackgroundImage = CType(resources.GetObject("Btn_NewPhoto.BackgroundImage"), System.Drawing.Image)
        Me.Btn_NewPhoto.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_NewPhoto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_NewPhoto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_NewPhoto.ForeColor = System.Drawing.Color.DarkBlue
        Me.Btn_NewPhoto.Location = New System.Drawing.Point(159, 36)
        Me.Btn_NewPhoto.Name = "Btn_NewPhoto"
        Me.Btn_NewPhoto.Size = New System.Drawing.Size(110, 23)
        Me.Btn_NewPhoto.TabIndex = 107
        Me.Btn_NewPhoto.Text = "Store new photo"
        Me.Btn_NewPhoto.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Btn_NewPhoto.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(0, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(282, 23)
        Me.Label9.TabIndex = 551
        Me.Label9.Text = "  Add, Delete, Import / Export and List photos:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox4
        '
        Me.PictureBox4.BackgroundImage = CType(resources.GetObject("PictureBox4.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox4.Location = New System.Drawing.Point(11, 38)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox4.TabIndex = 108
        Me.PictureBox4.TabStop = False
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(35, 33)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(122, 28)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "Add photos of everyone at your contest"
        '
        'Btn_CloseForm
        '
        Me.Btn_CloseForm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn_CloseForm.Image = CType(resources.GetObject("Btn_CloseForm.Image"), System.Drawing.Image)
        Me.Btn_CloseForm.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_CloseForm.Location = New System.Drawing.Point(8, 389)
        Me.Btn_CloseForm.Name = "Btn_CloseForm"
        Me.Btn_CloseForm.Size = New System.Drawing.Size(104, 23)
        Me.Btn_CloseForm.TabIndex = 581
        Me.Btn_CloseForm.Text = "Close the Form"
        Me.Btn_CloseForm.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Btn_CloseForm.UseVisualStyleBackColor = True
        '
        'Frm_PhotoManager
        '
        Me.AcceptButton = Me.Btn_PrintSetup
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(528, 421)
        Me.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Controls.Add(Me.Btn_CloseForm)
        Me.Controls.Add(Me.HdrStrip_5)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Lab_PhotoDisplayArea)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.Pbox)
        Me.Controls.Add(Me.Btn_PrintSetup)
        Me.Controls.Add(Me.Btn_Archive)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_PhotoManager"
        Me.Text = "   DRARATIA Photo Manager"
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.Pbox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ArchiveList.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents HelpSystemToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem_Output As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemImpExp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintPageSizeAndMargins As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents Btn_DeletePhoto As System.Windows.Forms.Button
    Friend WithEvents Combo_ACROphotos As System.Windows.Forms.ComboBox
    Friend WithEvents Pbox As System.Windows.Forms.PictureBox
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents Btn_PrintSetup As System.Windows.Forms.Button
    Friend WithEvents Btn_Archive As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Lab_PhotoDisplayArea As System.Windows.Forms.Label
    Friend WithEvents ToolStripMenu_AddPhotos As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_Delete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Lab_NTEwords As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Lab_NTEgraphic As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Rad_ThisContestPics As System.Windows.Forms.RadioButton
    Friend WithEvents Rad_AllStoredPics As System.Windows.Forms.RadioButton
    Friend WithEvents Lab_NTEhaspic As System.Windows.Forms.Label
    Friend WithEvents Lab_NumITEnopic As System.Windows.Forms.Label
    Friend WithEvents Lab_NumITEhaspic As System.Windows.Forms.Label
    Friend WithEvents ToolStripMenu_ListPhotos As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents UtilitiesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Info As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_AddPics As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_DelPic As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_ImpExp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_PrevList As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_PrintList As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip_Logo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Menu_Logo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Output As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Menu_Photo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip_Photo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Menu_ArchiveImp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_ArchiveExp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ArchiveList As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ArchiveMenuImp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ArchiveMenuExp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Btn_USB As System.Windows.Forms.Button
    Friend WithEvents ToolStripMenuItemArchiveImport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemArchiveExport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents HdrStrip_1 As System.Windows.Forms.Label
    Friend WithEvents HdrStrip_5 As System.Windows.Forms.Label
    Friend WithEvents Menu_Highlight As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip_Highlight As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Menu_Margins As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer_DropList As System.Windows.Forms.Timer
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Btn_ListStored As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents Btn_NewPhoto As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Btn_CloseForm As System.Windows.Forms.Button
End Class
