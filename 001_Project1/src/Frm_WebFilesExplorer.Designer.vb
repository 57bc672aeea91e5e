Partial Class Frm_WebFilesExplorer
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_WebFilesExplorer))
        Me.Lab_EmptyLocalFolder = New System.Windows.Forms.Label()
        Me.Pan_Btm = New System.Windows.Forms.Panel()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Pan_EdgeDown = New System.Windows.Forms.Panel()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Lab_HeightExt = New System.Windows.Forms.Label()
        Me.Btn_ClearSelections = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Lab_IntFileDataBlue = New System.Windows.Forms.Label()
        Me.Lab_IntFileDataRed = New System.Windows.Forms.Label()
        Me.Lab_ExtFileData = New System.Windows.Forms.Label()
        Me.FileSize = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.FileType = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.FileCreated = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.FileName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Lstv_LocalFiles = New System.Windows.Forms.ListView()
        Me.Ctx_LocalFiles = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Ctx_CheckLocalFiles = New System.Windows.Forms.ToolStripMenuItem()
        Me.Ctx_UncheckAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.Ctx_UploadCheckedLocal = New System.Windows.Forms.ToolStripMenuItem()
        Me.Ctx_DisplayCheckedLocal = New System.Windows.Forms.ToolStripMenuItem()
        Me.Ctx_DeleteCheckedLocal = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImageList_UpDn = New System.Windows.Forms.ImageList(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Lab_WebStoreFolder = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Btn_Go = New System.Windows.Forms.Button()
        Me.Rad_NewFiles = New System.Windows.Forms.RadioButton()
        Me.Rad_AllFiles = New System.Windows.Forms.RadioButton()
        Me.LstV_RemoteFiles = New System.Windows.Forms.ListView()
        Me.Tgt_FileName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Tgt_FileType = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Tgt_FileRecd = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Tgt_FileSize = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Ctx_RemoteFiles = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Ctx_SelectRemoteFiles = New System.Windows.Forms.ToolStripMenuItem()
        Me.Ctx_UnSelectRemoteFiles = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.Ctx_DownloadSelectedRemote = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.Ctx_DisplaySelectedRemote = New System.Windows.Forms.ToolStripMenuItem()
        Me.Ctx_DeleteSelectedRemote = New System.Windows.Forms.ToolStripMenuItem()
        Me.Lab_EmptyServerFolder = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Timer_ftp = New System.Windows.Forms.Timer(Me.components)
        Me.Lab_TargetFolder = New System.Windows.Forms.Label()
        Me.Menu1 = New System.Windows.Forms.MenuStrip()
        Me.Mnu_UploadControl = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_CheckEveryItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_CheckSelectedItems = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_UncheckAllItems = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_UncheckSelectedItems = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu_DirectFileTransfers = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu_UploadCheckedLocal = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu_DisplayCheckedLocal = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.Mnu_DownloadSelectedRemote = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu_DisplaySelectedRemote = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.Mnu_DeleteCheckedLocal = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu_DeleteSelectedRemote = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_AA = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_LocalSortName = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_LocalSortType = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_LocalSortDate = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_LocalSortSize = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_LocalSortToTop = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu_SortBB = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_RemoteSortName = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_RemoteSortType = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_RemoteSortDate = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_RemoteSortSize = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu_Help = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer_DropList = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_DropDelay = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_MouseDown = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_DragStart = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Pan_Btm.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pan_EdgeDown.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Ctx_LocalFiles.SuspendLayout()
        Me.Ctx_RemoteFiles.SuspendLayout()
        Me.Menu1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Lab_EmptyLocalFolder
        '
        Me.Lab_EmptyLocalFolder.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Lab_EmptyLocalFolder.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lab_EmptyLocalFolder.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_EmptyLocalFolder.ForeColor = System.Drawing.Color.DarkRed
        Me.Lab_EmptyLocalFolder.Location = New System.Drawing.Point(201, 228)
        Me.Lab_EmptyLocalFolder.Name = "Lab_EmptyLocalFolder"
        Me.Lab_EmptyLocalFolder.Size = New System.Drawing.Size(175, 27)
        Me.Lab_EmptyLocalFolder.TabIndex = 20
        Me.Lab_EmptyLocalFolder.Text = "This folder is currently empty ..."
        Me.Lab_EmptyLocalFolder.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pan_Btm
        '
        Me.Pan_Btm.Controls.Add(Me.PictureBox2)
        Me.Pan_Btm.Controls.Add(Me.PictureBox1)
        Me.Pan_Btm.Controls.Add(Me.Pan_EdgeDown)
        Me.Pan_Btm.Controls.Add(Me.Btn_ClearSelections)
        Me.Pan_Btm.Controls.Add(Me.Label2)
        Me.Pan_Btm.Controls.Add(Me.Label4)
        Me.Pan_Btm.Controls.Add(Me.Lab_IntFileDataBlue)
        Me.Pan_Btm.Controls.Add(Me.Lab_IntFileDataRed)
        Me.Pan_Btm.Controls.Add(Me.Lab_ExtFileData)
        Me.Pan_Btm.Location = New System.Drawing.Point(9, 588)
        Me.Pan_Btm.Name = "Pan_Btm"
        Me.Pan_Btm.Size = New System.Drawing.Size(1132, 47)
        Me.Pan_Btm.TabIndex = 22
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(4, 22)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox2.TabIndex = 579
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(4, 5)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox1.TabIndex = 579
        Me.PictureBox1.TabStop = False
        '
        'Pan_EdgeDown
        '
        Me.Pan_EdgeDown.Controls.Add(Me.PictureBox3)
        Me.Pan_EdgeDown.Controls.Add(Me.Label8)
        Me.Pan_EdgeDown.Controls.Add(Me.Lab_HeightExt)
        Me.Pan_EdgeDown.Location = New System.Drawing.Point(972, 28)
        Me.Pan_EdgeDown.Name = "Pan_EdgeDown"
        Me.Pan_EdgeDown.Size = New System.Drawing.Size(158, 20)
        Me.Pan_EdgeDown.TabIndex = 578
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.InitialImage = Nothing
        Me.PictureBox3.Location = New System.Drawing.Point(50, 5)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(11, 13)
        Me.PictureBox3.TabIndex = 577
        Me.PictureBox3.TabStop = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(176, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(3, 4)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(47, 12)
        Me.Label8.TabIndex = 575
        Me.Label8.Text = "Grab edge"
        '
        'Lab_HeightExt
        '
        Me.Lab_HeightExt.AutoSize = True
        Me.Lab_HeightExt.BackColor = System.Drawing.Color.Transparent
        Me.Lab_HeightExt.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lab_HeightExt.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_HeightExt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(176, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lab_HeightExt.Location = New System.Drawing.Point(62, 4)
        Me.Lab_HeightExt.Name = "Lab_HeightExt"
        Me.Lab_HeightExt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lab_HeightExt.Size = New System.Drawing.Size(93, 12)
        Me.Lab_HeightExt.TabIndex = 575
        Me.Lab_HeightExt.Text = "to change form height"
        '
        'Btn_ClearSelections
        '
        Me.Btn_ClearSelections.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_ClearSelections.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_ClearSelections.ForeColor = System.Drawing.Color.Black
        Me.Btn_ClearSelections.Location = New System.Drawing.Point(656, 11)
        Me.Btn_ClearSelections.Name = "Btn_ClearSelections"
        Me.Btn_ClearSelections.Size = New System.Drawing.Size(136, 22)
        Me.Btn_ClearSelections.TabIndex = 115
        Me.Btn_ClearSelections.Text = "<-- Clear all selections -->"
        Me.Btn_ClearSelections.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.DarkRed
        Me.Label2.Location = New System.Drawing.Point(23, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(383, 13)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "Files in red text have not been revised by DRARATIA and are not set to be Uploaded"
        '
        'Label4
        '
        Me.Label4.AutoEllipsis = True
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label4.Location = New System.Drawing.Point(23, 6)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(387, 13)
        Me.Label4.TabIndex = 19
        Me.Label4.Text = "Checked files in blue text are revised and will be Uploaded in the next ftp sessi" & _
    "on"
        '
        'Lab_IntFileDataBlue
        '
        Me.Lab_IntFileDataBlue.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_IntFileDataBlue.Location = New System.Drawing.Point(429, 6)
        Me.Lab_IntFileDataBlue.Name = "Lab_IntFileDataBlue"
        Me.Lab_IntFileDataBlue.Size = New System.Drawing.Size(125, 13)
        Me.Lab_IntFileDataBlue.TabIndex = 18
        Me.Lab_IntFileDataBlue.Text = "1,234 files  456.78 Kb"
        Me.Lab_IntFileDataBlue.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Lab_IntFileDataRed
        '
        Me.Lab_IntFileDataRed.ForeColor = System.Drawing.Color.DarkRed
        Me.Lab_IntFileDataRed.Location = New System.Drawing.Point(429, 24)
        Me.Lab_IntFileDataRed.Name = "Lab_IntFileDataRed"
        Me.Lab_IntFileDataRed.Size = New System.Drawing.Size(125, 13)
        Me.Lab_IntFileDataRed.TabIndex = 18
        Me.Lab_IntFileDataRed.Text = "1,234 files  456.78 Kb"
        Me.Lab_IntFileDataRed.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Lab_ExtFileData
        '
        Me.Lab_ExtFileData.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_ExtFileData.Location = New System.Drawing.Point(1002, 6)
        Me.Lab_ExtFileData.Name = "Lab_ExtFileData"
        Me.Lab_ExtFileData.Size = New System.Drawing.Size(125, 13)
        Me.Lab_ExtFileData.TabIndex = 18
        Me.Lab_ExtFileData.Text = "1,234 files  456.78 Kb"
        Me.Lab_ExtFileData.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'FileSize
        '
        Me.FileSize.Text = "Size"
        Me.FileSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'FileType
        '
        Me.FileType.Text = "Type of file"
        Me.FileType.Width = 130
        '
        'FileCreated
        '
        Me.FileCreated.Text = "Created"
        Me.FileCreated.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.FileCreated.Width = 110
        '
        'FileName
        '
        Me.FileName.Text = "File name"
        Me.FileName.Width = 240
        '
        'Lstv_LocalFiles
        '
        Me.Lstv_LocalFiles.AllowDrop = True
        Me.Lstv_LocalFiles.BackColor = System.Drawing.Color.Honeydew
        Me.Lstv_LocalFiles.CheckBoxes = True
        Me.Lstv_LocalFiles.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.FileName, Me.FileType, Me.FileCreated, Me.FileSize})
        Me.Lstv_LocalFiles.ContextMenuStrip = Me.Ctx_LocalFiles
        Me.Lstv_LocalFiles.ForeColor = System.Drawing.Color.Navy
        Me.Lstv_LocalFiles.FullRowSelect = True
        Me.Lstv_LocalFiles.GridLines = True
        Me.Lstv_LocalFiles.HideSelection = False
        Me.Lstv_LocalFiles.Location = New System.Drawing.Point(8, 150)
        Me.Lstv_LocalFiles.Name = "Lstv_LocalFiles"
        Me.Lstv_LocalFiles.Size = New System.Drawing.Size(562, 437)
        Me.Lstv_LocalFiles.TabIndex = 16
        Me.Lstv_LocalFiles.UseCompatibleStateImageBehavior = False
        Me.Lstv_LocalFiles.View = System.Windows.Forms.View.Details
        '
        'Ctx_LocalFiles
        '
        Me.Ctx_LocalFiles.BackColor = System.Drawing.Color.Honeydew
        Me.Ctx_LocalFiles.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem2, Me.Ctx_CheckLocalFiles, Me.Ctx_UncheckAll, Me.ToolStripSeparator7, Me.Ctx_UploadCheckedLocal, Me.Ctx_DisplayCheckedLocal, Me.Ctx_DeleteCheckedLocal})
        Me.Ctx_LocalFiles.Name = "ContextMenuStrip1"
        Me.Ctx_LocalFiles.Size = New System.Drawing.Size(227, 142)
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Enabled = False
        Me.ToolStripMenuItem2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(226, 22)
        Me.ToolStripMenuItem2.Text = "Local file system"
        '
        'Ctx_CheckLocalFiles
        '
        Me.Ctx_CheckLocalFiles.Image = CType(resources.GetObject("Ctx_CheckLocalFiles.Image"), System.Drawing.Image)
        Me.Ctx_CheckLocalFiles.Name = "Ctx_CheckLocalFiles"
        Me.Ctx_CheckLocalFiles.Size = New System.Drawing.Size(226, 22)
        Me.Ctx_CheckLocalFiles.Text = "Check all files for upload"
        '
        'Ctx_UncheckAll
        '
        Me.Ctx_UncheckAll.Image = CType(resources.GetObject("Ctx_UncheckAll.Image"), System.Drawing.Image)
        Me.Ctx_UncheckAll.Name = "Ctx_UncheckAll"
        Me.Ctx_UncheckAll.Size = New System.Drawing.Size(226, 22)
        Me.Ctx_UncheckAll.Text = "Uncheck all files"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(223, 6)
        '
        'Ctx_UploadCheckedLocal
        '
        Me.Ctx_UploadCheckedLocal.Image = CType(resources.GetObject("Ctx_UploadCheckedLocal.Image"), System.Drawing.Image)
        Me.Ctx_UploadCheckedLocal.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Ctx_UploadCheckedLocal.Name = "Ctx_UploadCheckedLocal"
        Me.Ctx_UploadCheckedLocal.Size = New System.Drawing.Size(226, 22)
        Me.Ctx_UploadCheckedLocal.Text = "Upload checked files"
        '
        'Ctx_DisplayCheckedLocal
        '
        Me.Ctx_DisplayCheckedLocal.ForeColor = System.Drawing.Color.DarkBlue
        Me.Ctx_DisplayCheckedLocal.Image = CType(resources.GetObject("Ctx_DisplayCheckedLocal.Image"), System.Drawing.Image)
        Me.Ctx_DisplayCheckedLocal.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Ctx_DisplayCheckedLocal.Name = "Ctx_DisplayCheckedLocal"
        Me.Ctx_DisplayCheckedLocal.Size = New System.Drawing.Size(226, 22)
        Me.Ctx_DisplayCheckedLocal.Text = "Display the checked local file"
        '
        'Ctx_DeleteCheckedLocal
        '
        Me.Ctx_DeleteCheckedLocal.ForeColor = System.Drawing.Color.DarkRed
        Me.Ctx_DeleteCheckedLocal.Image = CType(resources.GetObject("Ctx_DeleteCheckedLocal.Image"), System.Drawing.Image)
        Me.Ctx_DeleteCheckedLocal.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Ctx_DeleteCheckedLocal.Name = "Ctx_DeleteCheckedLocal"
        Me.Ctx_DeleteCheckedLocal.Size = New System.Drawing.Size(226, 22)
        Me.Ctx_DeleteCheckedLocal.Text = "Delete the checked local file"
        '
        'ImageList_UpDn
        '
        Me.ImageList_UpDn.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ImageList_UpDn.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList_UpDn.TransparentColor = System.Drawing.Color.Transparent
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(12, 129)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(199, 13)
        Me.Label1.TabIndex = 19
        Me.Label1.Text = "Local Web Store Folder in this computer:"
        '
        'Lab_WebStoreFolder
        '
        Me.Lab_WebStoreFolder.AutoEllipsis = True
        Me.Lab_WebStoreFolder.BackColor = System.Drawing.Color.Transparent
        Me.Lab_WebStoreFolder.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_WebStoreFolder.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_WebStoreFolder.Location = New System.Drawing.Point(205, 127)
        Me.Lab_WebStoreFolder.Name = "Lab_WebStoreFolder"
        Me.Lab_WebStoreFolder.Padding = New System.Windows.Forms.Padding(2)
        Me.Lab_WebStoreFolder.Size = New System.Drawing.Size(366, 18)
        Me.Lab_WebStoreFolder.TabIndex = 17
        Me.Lab_WebStoreFolder.Text = "12345678901234567890"
        '
        'Btn_Go
        '
        Me.Btn_Go.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Btn_Go.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn_Go.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Go.ForeColor = System.Drawing.Color.DarkBlue
        Me.Btn_Go.Location = New System.Drawing.Point(195, 11)
        Me.Btn_Go.Name = "Btn_Go"
        Me.Btn_Go.Size = New System.Drawing.Size(84, 23)
        Me.Btn_Go.TabIndex = 146
        Me.Btn_Go.Text = "Some to Go"
        Me.ToolTip1.SetToolTip(Me.Btn_Go, "Transmit all of the blue/checked files from" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the Left ta" & _
        "ble below to your website")
        Me.Btn_Go.UseVisualStyleBackColor = False
        '
        'Rad_NewFiles
        '
        Me.Rad_NewFiles.AutoSize = True
        Me.Rad_NewFiles.ForeColor = System.Drawing.Color.DarkBlue
        Me.Rad_NewFiles.Location = New System.Drawing.Point(10, 60)
        Me.Rad_NewFiles.Name = "Rad_NewFiles"
        Me.Rad_NewFiles.Size = New System.Drawing.Size(248, 17)
        Me.Rad_NewFiles.TabIndex = 147
        Me.Rad_NewFiles.TabStop = True
        Me.Rad_NewFiles.Text = "Upload ONLY new/revised files to your website"
        Me.ToolTip1.SetToolTip(Me.Rad_NewFiles, "This is the DRARATIA alternative setting for file uploads. Only" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the new or revised " & _
        "blue/checked files will be uploaded to" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "your website when the green ""Go"" button " & _
        "is clicked")
        Me.Rad_NewFiles.UseVisualStyleBackColor = True
        '
        'Rad_AllFiles
        '
        Me.Rad_AllFiles.AutoSize = True
        Me.Rad_AllFiles.ForeColor = System.Drawing.Color.DarkBlue
        Me.Rad_AllFiles.Location = New System.Drawing.Point(10, 41)
        Me.Rad_AllFiles.Name = "Rad_AllFiles"
        Me.Rad_AllFiles.Size = New System.Drawing.Size(234, 17)
        Me.Rad_AllFiles.TabIndex = 147
        Me.Rad_AllFiles.TabStop = True
        Me.Rad_AllFiles.Text = "Upload ALL files listed below to your website"
        Me.ToolTip1.SetToolTip(Me.Rad_AllFiles, "This is the DRARATIA Default setting. This will ensure every file" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "listed in the left table will b" & _
        "e checked and then uploaded to" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "your website when the green ""Go"" button is c" & _
        "licked")
        Me.Rad_AllFiles.UseVisualStyleBackColor = True
        '
        'LstV_RemoteFiles
        '
        Me.LstV_RemoteFiles.AllowDrop = True
        Me.LstV_RemoteFiles.BackColor = System.Drawing.Color.LightCyan
        Me.LstV_RemoteFiles.CausesValidation = False
        Me.LstV_RemoteFiles.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Tgt_FileName, Me.Tgt_FileType, Me.Tgt_FileRecd, Me.Tgt_FileSize})
        Me.LstV_RemoteFiles.ContextMenuStrip = Me.Ctx_RemoteFiles
        Me.LstV_RemoteFiles.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LstV_RemoteFiles.FullRowSelect = True
        Me.LstV_RemoteFiles.GridLines = True
        Me.LstV_RemoteFiles.HideSelection = False
        Me.LstV_RemoteFiles.Location = New System.Drawing.Point(579, 150)
        Me.LstV_RemoteFiles.Name = "LstV_RemoteFiles"
        Me.LstV_RemoteFiles.Size = New System.Drawing.Size(562, 437)
        Me.LstV_RemoteFiles.TabIndex = 23
        Me.LstV_RemoteFiles.UseCompatibleStateImageBehavior = False
        Me.LstV_RemoteFiles.View = System.Windows.Forms.View.Details
        '
        'Tgt_FileName
        '
        Me.Tgt_FileName.Text = "File name"
        Me.Tgt_FileName.Width = 240
        '
        'Tgt_FileType
        '
        Me.Tgt_FileType.Text = "Type of file"
        Me.Tgt_FileType.Width = 130
        '
        'Tgt_FileRecd
        '
        Me.Tgt_FileRecd.Text = "Received"
        Me.Tgt_FileRecd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Tgt_FileRecd.Width = 110
        '
        'Tgt_FileSize
        '
        Me.Tgt_FileSize.Text = "Size"
        Me.Tgt_FileSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Ctx_RemoteFiles
        '
        Me.Ctx_RemoteFiles.BackColor = System.Drawing.Color.Honeydew
        Me.Ctx_RemoteFiles.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem3, Me.Ctx_SelectRemoteFiles, Me.Ctx_UnSelectRemoteFiles, Me.ToolStripSeparator8, Me.Ctx_DownloadSelectedRemote, Me.ToolStripSeparator6, Me.Ctx_DisplaySelectedRemote, Me.Ctx_DeleteSelectedRemote})
        Me.Ctx_RemoteFiles.Name = "Ctx_RemoteDelete"
        Me.Ctx_RemoteFiles.Size = New System.Drawing.Size(255, 148)
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Enabled = False
        Me.ToolStripMenuItem3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(254, 22)
        Me.ToolStripMenuItem3.Text = "Remote file system"
        '
        'Ctx_SelectRemoteFiles
        '
        Me.Ctx_SelectRemoteFiles.Image = CType(resources.GetObject("Ctx_SelectRemoteFiles.Image"), System.Drawing.Image)
        Me.Ctx_SelectRemoteFiles.Name = "Ctx_SelectRemoteFiles"
        Me.Ctx_SelectRemoteFiles.Size = New System.Drawing.Size(254, 22)
        Me.Ctx_SelectRemoteFiles.Text = "Select all remote files"
        '
        'Ctx_UnSelectRemoteFiles
        '
        Me.Ctx_UnSelectRemoteFiles.Image = CType(resources.GetObject("Ctx_UnSelectRemoteFiles.Image"), System.Drawing.Image)
        Me.Ctx_UnSelectRemoteFiles.Name = "Ctx_UnSelectRemoteFiles"
        Me.Ctx_UnSelectRemoteFiles.Size = New System.Drawing.Size(254, 22)
        Me.Ctx_UnSelectRemoteFiles.Text = "Unselect all remote files"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(251, 6)
        '
        'Ctx_DownloadSelectedRemote
        '
        Me.Ctx_DownloadSelectedRemote.Image = CType(resources.GetObject("Ctx_DownloadSelectedRemote.Image"), System.Drawing.Image)
        Me.Ctx_DownloadSelectedRemote.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Ctx_DownloadSelectedRemote.Name = "Ctx_DownloadSelectedRemote"
        Me.Ctx_DownloadSelectedRemote.Size = New System.Drawing.Size(254, 22)
        Me.Ctx_DownloadSelectedRemote.Text = "Download the selected remote file"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(251, 6)
        '
        'Ctx_DisplaySelectedRemote
        '
        Me.Ctx_DisplaySelectedRemote.ForeColor = System.Drawing.Color.DarkBlue
        Me.Ctx_DisplaySelectedRemote.Image = CType(resources.GetObject("Ctx_DisplaySelectedRemote.Image"), System.Drawing.Image)
        Me.Ctx_DisplaySelectedRemote.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Ctx_DisplaySelectedRemote.Name = "Ctx_DisplaySelectedRemote"
        Me.Ctx_DisplaySelectedRemote.Size = New System.Drawing.Size(254, 22)
        Me.Ctx_DisplaySelectedRemote.Text = "Display the selected remote file"
        '
        'Ctx_DeleteSelectedRemote
        '
        Me.Ctx_DeleteSelectedRemote.ForeColor = System.Drawing.Color.DarkRed
        Me.Ctx_DeleteSelectedRemote.Image = CType(resources.GetObject("Ctx_DeleteSelectedRemote.Image"), System.Drawing.Image)
        Me.Ctx_DeleteSelectedRemote.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Ctx_DeleteSelectedRemote.Name = "Ctx_DeleteSelectedRemote"
        Me.Ctx_DeleteSelectedRemote.Size = New System.Drawing.Size(254, 22)
        Me.Ctx_DeleteSelectedRemote.Text = "Delete the selected remote file"
        '
        'Lab_EmptyServerFolder
        '
        Me.Lab_EmptyServerFolder.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Lab_EmptyServerFolder.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lab_EmptyServerFolder.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_EmptyServerFolder.ForeColor = System.Drawing.Color.DarkRed
        Me.Lab_EmptyServerFolder.Location = New System.Drawing.Point(757, 228)
        Me.Lab_EmptyServerFolder.Name = "Lab_EmptyServerFolder"
        Me.Lab_EmptyServerFolder.Size = New System.Drawing.Size(180, 27)
        Me.Lab_EmptyServerFolder.TabIndex = 20
        Me.Lab_EmptyServerFolder.Text = "This folder is currently empty ..."
        Me.Lab_EmptyServerFolder.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.AutoEllipsis = True
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(583, 129)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(107, 13)
        Me.Label3.TabIndex = 19
        Me.Label3.Text = "Online Results folder:"
        '
        'Timer_ftp
        '
        '
        'Lab_TargetFolder
        '
        Me.Lab_TargetFolder.BackColor = System.Drawing.Color.Transparent
        Me.Lab_TargetFolder.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_TargetFolder.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_TargetFolder.Location = New System.Drawing.Point(689, 126)
        Me.Lab_TargetFolder.Name = "Lab_TargetFolder"
        Me.Lab_TargetFolder.Size = New System.Drawing.Size(452, 19)
        Me.Lab_TargetFolder.TabIndex = 142
        Me.Lab_TargetFolder.Text = "12345678901234567890"
        Me.Lab_TargetFolder.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Menu1
        '
        Me.Menu1.Dock = System.Windows.Forms.DockStyle.None
        Me.Menu1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Menu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mnu_UploadControl, Me.Mnu_DirectFileTransfers, Me.Menu_AA, Me.Mnu_SortBB, Me.Mnu_Help})
        Me.Menu1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.Menu1.Location = New System.Drawing.Point(8, 6)
        Me.Menu1.Name = "Menu1"
        Me.Menu1.ShowItemToolTips = True
        Me.Menu1.Size = New System.Drawing.Size(888, 24)
        Me.Menu1.TabIndex = 143
        Me.Menu1.Text = "MenuStrip1"
        '
        'Mnu_UploadControl
        '
        Me.Mnu_UploadControl.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_CheckEveryItem, Me.Menu_CheckSelectedItems, Me.ToolStripSeparator4, Me.Menu_UncheckAllItems, Me.Menu_UncheckSelectedItems})
        Me.Mnu_UploadControl.Image = CType(resources.GetObject("Mnu_UploadControl.Image"), System.Drawing.Image)
        Me.Mnu_UploadControl.Name = "Mnu_UploadControl"
        Me.Mnu_UploadControl.Size = New System.Drawing.Size(151, 20)
        Me.Mnu_UploadControl.Text = "Local file Upload status  "
        Me.Mnu_UploadControl.ToolTipText = "Revise your Include / Exclude settings"
        '
        'Menu_CheckEveryItem
        '
        Me.Menu_CheckEveryItem.Image = CType(resources.GetObject("Menu_CheckEveryItem.Image"), System.Drawing.Image)
        Me.Menu_CheckEveryItem.Name = "Menu_CheckEveryItem"
        Me.Menu_CheckEveryItem.Size = New System.Drawing.Size(219, 22)
        Me.Menu_CheckEveryItem.Text = "Check all files for upload"
        '
        'Menu_CheckSelectedItems
        '
        Me.Menu_CheckSelectedItems.Image = CType(resources.GetObject("Menu_CheckSelectedItems.Image"), System.Drawing.Image)
        Me.Menu_CheckSelectedItems.Name = "Menu_CheckSelectedItems"
        Me.Menu_CheckSelectedItems.Size = New System.Drawing.Size(219, 22)
        Me.Menu_CheckSelectedItems.Text = "Check selected files for upload"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(216, 6)
        '
        'Menu_UncheckAllItems
        '
        Me.Menu_UncheckAllItems.ForeColor = System.Drawing.Color.DarkRed
        Me.Menu_UncheckAllItems.Image = CType(resources.GetObject("Menu_UncheckAllItems.Image"), System.Drawing.Image)
        Me.Menu_UncheckAllItems.Name = "Menu_UncheckAllItems"
        Me.Menu_UncheckAllItems.Size = New System.Drawing.Size(219, 22)
        Me.Menu_UncheckAllItems.Text = "Uncheck all files"
        '
        'Menu_UncheckSelectedItems
        '
        Me.Menu_UncheckSelectedItems.ForeColor = System.Drawing.Color.DarkBlue
        Me.Menu_UncheckSelectedItems.Image = CType(resources.GetObject("Menu_UncheckSelectedItems.Image"), System.Drawing.Image)
        Me.Menu_UncheckSelectedItems.Name = "Menu_UncheckSelectedItems"
        Me.Menu_UncheckSelectedItems.Size = New System.Drawing.Size(219, 22)
        Me.Menu_UncheckSelectedItems.Text = "Uncheck selected files"
        '
        'Mnu_DirectFileTransfers
        '
        Me.Mnu_DirectFileTransfers.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mnu_UploadCheckedLocal, Me.Mnu_DisplayCheckedLocal, Me.ToolStripSeparator5, Me.Mnu_DownloadSelectedRemote, Me.Mnu_DisplaySelectedRemote, Me.ToolStripSeparator3, Me.Mnu_DeleteCheckedLocal, Me.Mnu_DeleteSelectedRemote})
        Me.Mnu_DirectFileTransfers.Image = CType(resources.GetObject("Mnu_DirectFileTransfers.Image"), System.Drawing.Image)
        Me.Mnu_DirectFileTransfers.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Mnu_DirectFileTransfers.Name = "Mnu_DirectFileTransfers"
        Me.Mnu_DirectFileTransfers.Size = New System.Drawing.Size(245, 20)
        Me.Mnu_DirectFileTransfers.Text = " Direct file management                                 "
        '
        'Mnu_UploadCheckedLocal
        '
        Me.Mnu_UploadCheckedLocal.Image = CType(resources.GetObject("Mnu_UploadCheckedLocal.Image"), System.Drawing.Image)
        Me.Mnu_UploadCheckedLocal.Name = "Mnu_UploadCheckedLocal"
        Me.Mnu_UploadCheckedLocal.Size = New System.Drawing.Size(234, 22)
        Me.Mnu_UploadCheckedLocal.Text = "Upload all checked files"
        '
        'Mnu_DisplayCheckedLocal
        '
        Me.Mnu_DisplayCheckedLocal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Mnu_DisplayCheckedLocal.Image = CType(resources.GetObject("Mnu_DisplayCheckedLocal.Image"), System.Drawing.Image)
        Me.Mnu_DisplayCheckedLocal.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Mnu_DisplayCheckedLocal.Name = "Mnu_DisplayCheckedLocal"
        Me.Mnu_DisplayCheckedLocal.Size = New System.Drawing.Size(234, 22)
        Me.Mnu_DisplayCheckedLocal.Text = "Display the checked local file"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(231, 6)
        '
        'Mnu_DownloadSelectedRemote
        '
        Me.Mnu_DownloadSelectedRemote.Image = CType(resources.GetObject("Mnu_DownloadSelectedRemote.Image"), System.Drawing.Image)
        Me.Mnu_DownloadSelectedRemote.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Mnu_DownloadSelectedRemote.Name = "Mnu_DownloadSelectedRemote"
        Me.Mnu_DownloadSelectedRemote.Size = New System.Drawing.Size(234, 22)
        Me.Mnu_DownloadSelectedRemote.Text = "Download the selected remote file"
        '
        'Mnu_DisplaySelectedRemote
        '
        Me.Mnu_DisplaySelectedRemote.Image = CType(resources.GetObject("Mnu_DisplaySelectedRemote.Image"), System.Drawing.Image)
        Me.Mnu_DisplaySelectedRemote.Name = "Mnu_DisplaySelectedRemote"
        Me.Mnu_DisplaySelectedRemote.Size = New System.Drawing.Size(234, 22)
        Me.Mnu_DisplaySelectedRemote.Text = "Display the selected remote file"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(231, 6)
        '
        'Mnu_DeleteCheckedLocal
        '
        Me.Mnu_DeleteCheckedLocal.ForeColor = System.Drawing.Color.DarkRed
        Me.Mnu_DeleteCheckedLocal.Image = CType(resources.GetObject("Mnu_DeleteCheckedLocal.Image"), System.Drawing.Image)
        Me.Mnu_DeleteCheckedLocal.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Mnu_DeleteCheckedLocal.Name = "Mnu_DeleteCheckedLocal"
        Me.Mnu_DeleteCheckedLocal.Size = New System.Drawing.Size(234, 22)
        Me.Mnu_DeleteCheckedLocal.Text = "Delete the checked local file"
        '
        'Mnu_DeleteSelectedRemote
        '
        Me.Mnu_DeleteSelectedRemote.ForeColor = System.Drawing.Color.DarkRed
        Me.Mnu_DeleteSelectedRemote.Image = CType(resources.GetObject("Mnu_DeleteSelectedRemote.Image"), System.Drawing.Image)
        Me.Mnu_DeleteSelectedRemote.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Mnu_DeleteSelectedRemote.Name = "Mnu_DeleteSelectedRemote"
        Me.Mnu_DeleteSelectedRemote.Size = New System.Drawing.Size(234, 22)
        Me.Mnu_DeleteSelectedRemote.Text = "Delete the selected remote file"
        '
        'Menu_AA
        '
        Me.Menu_AA.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Menu_AA.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_LocalSortName, Me.Menu_LocalSortType, Me.Menu_LocalSortDate, Me.Menu_LocalSortSize, Me.ToolStripSeparator1, Me.Menu_LocalSortToTop})
        Me.Menu_AA.Image = CType(resources.GetObject("Menu_AA.Image"), System.Drawing.Image)
        Me.Menu_AA.Name = "Menu_AA"
        Me.Menu_AA.Size = New System.Drawing.Size(180, 20)
        Me.Menu_AA.Text = "Sort the local results files by ... "
        Me.Menu_AA.ToolTipText = "Sort the list with the Includes at the top" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Click the column headers to sort each one"
        '
        'Menu_LocalSortName
        '
        Me.Menu_LocalSortName.Name = "Menu_LocalSortName"
        Me.Menu_LocalSortName.Size = New System.Drawing.Size(186, 22)
        Me.Menu_LocalSortName.Text = "File name"
        '
        'Menu_LocalSortType
        '
        Me.Menu_LocalSortType.Name = "Menu_LocalSortType"
        Me.Menu_LocalSortType.Size = New System.Drawing.Size(186, 22)
        Me.Menu_LocalSortType.Text = "File type"
        '
        'Menu_LocalSortDate
        '
        Me.Menu_LocalSortDate.Name = "Menu_LocalSortDate"
        Me.Menu_LocalSortDate.Size = New System.Drawing.Size(186, 22)
        Me.Menu_LocalSortDate.Text = "File date created"
        '
        'Menu_LocalSortSize
        '
        Me.Menu_LocalSortSize.Name = "Menu_LocalSortSize"
        Me.Menu_LocalSortSize.Size = New System.Drawing.Size(186, 22)
        Me.Menu_LocalSortSize.Text = "File size in bytes"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(183, 6)
        '
        'Menu_LocalSortToTop
        '
        Me.Menu_LocalSortToTop.Name = "Menu_LocalSortToTop"
        Me.Menu_LocalSortToTop.Size = New System.Drawing.Size(186, 22)
        Me.Menu_LocalSortToTop.Text = "Checked files to the top"
        '
        'Mnu_SortBB
        '
        Me.Mnu_SortBB.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Mnu_SortBB.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_RemoteSortName, Me.Menu_RemoteSortType, Me.Menu_RemoteSortDate, Me.Menu_RemoteSortSize})
        Me.Mnu_SortBB.Image = CType(resources.GetObject("Mnu_SortBB.Image"), System.Drawing.Image)
        Me.Mnu_SortBB.Name = "Mnu_SortBB"
        Me.Mnu_SortBB.Size = New System.Drawing.Size(238, 20)
        Me.Mnu_SortBB.Text = "Sort the remote website results files by ...    "
        Me.Mnu_SortBB.ToolTipText = "Sort the list with the blue files at the top" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Click the column headers to sort" & _
        " each one"
        '
        'Menu_RemoteSortName
        '
        Me.Menu_RemoteSortName.Name = "Menu_RemoteSortName"
        Me.Menu_RemoteSortName.Size = New System.Drawing.Size(158, 22)
        Me.Menu_RemoteSortName.Text = "File name"
        '
        'Menu_RemoteSortType
        '
        Me.Menu_RemoteSortType.Name = "Menu_RemoteSortType"
        Me.Menu_RemoteSortType.Size = New System.Drawing.Size(158, 22)
        Me.Menu_RemoteSortType.Text = "File type"
        '
        'Menu_RemoteSortDate
        '
        Me.Menu_RemoteSortDate.Name = "Menu_RemoteSortDate"
        Me.Menu_RemoteSortDate.Size = New System.Drawing.Size(158, 22)
        Me.Menu_RemoteSortDate.Text = "File date received"
        '
        'Menu_RemoteSortSize
        '
        Me.Menu_RemoteSortSize.Name = "Menu_RemoteSortSize"
        Me.Menu_RemoteSortSize.Size = New System.Drawing.Size(158, 22)
        Me.Menu_RemoteSortSize.Text = "File size in bytes"
        '
        'Mnu_Help
        '
        Me.Mnu_Help.Image = CType(resources.GetObject("Mnu_Help.Image"), System.Drawing.Image)
        Me.Mnu_Help.Name = "Mnu_Help"
        Me.Mnu_Help.Size = New System.Drawing.Size(66, 20)
        Me.Mnu_Help.Text = "Help   "
        Me.Mnu_Help.ToolTipText = "How to get the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "best from this form"
        '
        'Timer_DropList
        '
        '
        'Timer_DropDelay
        '
        '
        'Timer_MouseDown
        '
        '
        'Timer_DragStart
        '
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.SeaShell
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Rad_NewFiles)
        Me.Panel1.Controls.Add(Me.Rad_AllFiles)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.Btn_Go)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Location = New System.Drawing.Point(9, 33)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1132, 89)
        Me.Panel1.TabIndex = 144
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.DarkGray
        Me.Panel2.Location = New System.Drawing.Point(290, 11)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1, 62)
        Me.Panel2.TabIndex = 145
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label6.Location = New System.Drawing.Point(297, 9)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(401, 13)
        Me.Label6.TabIndex = 145
        Me.Label6.Text = "How to use the menus and other controls to Upload or Download files"
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label10.Location = New System.Drawing.Point(7, 8)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(185, 28)
        Me.Label10.TabIndex = 145
        Me.Label10.Text = "Set how you want the DRARATIA ftp File Explorer to Upload files"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label7.Location = New System.Drawing.Point(298, 27)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(808, 13)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "●  Click the ""Go"" button or select from the Menus or RIGHT-Click and select or Dr" & _
    "ag-Drop files for Uploads and Downloads. Shift and Control keys help select mult" & _
    "iple files"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label9.Location = New System.Drawing.Point(297, 44)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(760, 13)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "●  The RIGHT table lists all the files successfully transmitted to your website." & _
    " They can be viewed there when your Index Page has also been built and uploaded"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label5.Location = New System.Drawing.Point(298, 61)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(792, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "●  The LEFT table lists all the files stored in your computer by DRARATIA for Upload " & _
    "to your web pages. New files detected for Upload have blue text and ticked Check" & _
    " Box"
        '
        'Frm_WebFilesExplorer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1151, 636)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Menu1)
        Me.Controls.Add(Me.Lab_TargetFolder)
        Me.Controls.Add(Me.Lab_WebStoreFolder)
        Me.Controls.Add(Me.Lab_EmptyServerFolder)
        Me.Controls.Add(Me.LstV_RemoteFiles)
        Me.Controls.Add(Me.Lab_EmptyLocalFolder)
        Me.Controls.Add(Me.Pan_Btm)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Lstv_LocalFiles)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.MaximumSize = New System.Drawing.Size(1167, 1600)
        Me.MinimumSize = New System.Drawing.Size(1167, 675)
        Me.Name = "Frm_WebFilesExplorer"
        Me.Text = "    DRARATIA Local and Web Files Explorer and ftp Client"
        Me.Pan_Btm.ResumeLayout(False)
        Me.Pan_Btm.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pan_EdgeDown.ResumeLayout(False)
        Me.Pan_EdgeDown.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Ctx_LocalFiles.ResumeLayout(False)
        Me.Ctx_RemoteFiles.ResumeLayout(False)
        Me.Menu1.ResumeLayout(False)
        Me.Menu1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
