Partial Class Frm_KPExportImport
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_KPExportImport))
        Me.Txt_ExpName = New System.Windows.Forms.TextBox()
        Me.Rad_ExpKonly = New System.Windows.Forms.RadioButton()
        Me.Rad_ExpPonly = New System.Windows.Forms.RadioButton()
        Me.Rad_ExpKandP = New System.Windows.Forms.RadioButton()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStrip_DeleteOneKP = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_DeleteAllKP = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStrip_CheckForUpdate = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_EditStoredKP = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_Backup = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_Help = New System.Windows.Forms.ToolStripMenuItem()
        Me.Lab_ExpKoall = New System.Windows.Forms.Label()
        Me.Lab_ExpKheader = New System.Windows.Forms.Label()
        Me.Lab_ExpPheader = New System.Windows.Forms.Label()
        Me.Lab_ImpToSeq = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Rad_ImpKonly = New System.Windows.Forms.RadioButton()
        Me.Rad_ImpPonly = New System.Windows.Forms.RadioButton()
        Me.Rad_ImpKandP = New System.Windows.Forms.RadioButton()
        Me.Lab_ToDo = New System.Windows.Forms.Label()
        Me.Combo_StoredData = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Lab_ExpFromSeq = New System.Windows.Forms.Label()
        Me.TabPageImp = New System.Windows.Forms.TabPage()
        Me.Lab_FileDate = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Rad_YourKP = New System.Windows.Forms.RadioButton()
        Me.Rad_DraratiaKP = New System.Windows.Forms.RadioButton()
        Me.Btn_CloseExit = New System.Windows.Forms.Button()
        Me.Pan_ImpOK = New System.Windows.Forms.Panel()
        Me.Lab_ImpKoAll = New System.Windows.Forms.Label()
        Me.Lab_ImpOKinfo = New System.Windows.Forms.Label()
        Me.LabImpOknum0110 = New System.Windows.Forms.Label()
        Me.LabOK3Title = New System.Windows.Forms.Label()
        Me.LabImpOK3Val = New System.Windows.Forms.Label()
        Me.LabOaK3YN = New System.Windows.Forms.Label()
        Me.LabOK2Title = New System.Windows.Forms.Label()
        Me.LabImpOK2Val = New System.Windows.Forms.Label()
        Me.LabOaK2YN = New System.Windows.Forms.Label()
        Me.LabOK1Title = New System.Windows.Forms.Label()
        Me.LabImpOK1Val = New System.Windows.Forms.Label()
        Me.LabOaK1YN = New System.Windows.Forms.Label()
        Me.Pan_ImpKf = New System.Windows.Forms.Panel()
        Me.LabImpKnum1120 = New System.Windows.Forms.Label()
        Me.LabImpSf1120 = New System.Windows.Forms.Label()
        Me.LabImpSf0110 = New System.Windows.Forms.Label()
        Me.LabImpKf1120 = New System.Windows.Forms.Label()
        Me.LabImpKf0110 = New System.Windows.Forms.Label()
        Me.LabImpKnum0110 = New System.Windows.Forms.Label()
        Me.Lab_ImpKtitle = New System.Windows.Forms.Label()
        Me.Lab_ImpKheader = New System.Windows.Forms.Label()
        Me.Lab_ImpKtotal = New System.Windows.Forms.Label()
        Me.Pan_ImpPen = New System.Windows.Forms.Panel()
        Me.LabImpPnum0110 = New System.Windows.Forms.Label()
        Me.LabImpPenTitles = New System.Windows.Forms.Label()
        Me.LabImpPenVals = New System.Windows.Forms.Label()
        Me.LabImpPenYN = New System.Windows.Forms.Label()
        Me.Lab_ImpPinfo = New System.Windows.Forms.Label()
        Me.Lab_ImpPheader = New System.Windows.Forms.Label()
        Me.Btn_Import = New System.Windows.Forms.Button()
        Me.TabPageExp = New System.Windows.Forms.TabPage()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Pan_ExpOK = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.LabExpOaK3Title = New System.Windows.Forms.Label()
        Me.LabExpOKnum0110 = New System.Windows.Forms.Label()
        Me.LabExpOaK1YN = New System.Windows.Forms.Label()
        Me.LabExpOaK1Title = New System.Windows.Forms.Label()
        Me.LabExpOaK3Val = New System.Windows.Forms.Label()
        Me.LabExpOaK1Val = New System.Windows.Forms.Label()
        Me.LabExpOaK2YN = New System.Windows.Forms.Label()
        Me.LabExpOaK3YN = New System.Windows.Forms.Label()
        Me.LabExpOaK2Val = New System.Windows.Forms.Label()
        Me.LabExpOaK2Title = New System.Windows.Forms.Label()
        Me.Lab_Stored = New System.Windows.Forms.Label()
        Me.Pan_ExpPen = New System.Windows.Forms.Panel()
        Me.LabExpPenTitles = New System.Windows.Forms.Label()
        Me.LabExpPenVals = New System.Windows.Forms.Label()
        Me.LabExpPenYN = New System.Windows.Forms.Label()
        Me.LabExpPnum0110 = New System.Windows.Forms.Label()
        Me.Lab_ExpPtitle = New System.Windows.Forms.Label()
        Me.Pan_ExpKf = New System.Windows.Forms.Panel()
        Me.LabExpKf1120 = New System.Windows.Forms.Label()
        Me.LabExpSf0110 = New System.Windows.Forms.Label()
        Me.LabExpSf1120 = New System.Windows.Forms.Label()
        Me.LabExpKf0110 = New System.Windows.Forms.Label()
        Me.LabExpKnum1120 = New System.Windows.Forms.Label()
        Me.LabExpKnum0110 = New System.Windows.Forms.Label()
        Me.Lab_ExpKtitle = New System.Windows.Forms.Label()
        Me.LabExpKtotal = New System.Windows.Forms.Label()
        Me.Btn_Export = New System.Windows.Forms.Button()
        Me.Tab_ImportExportSqData = New System.Windows.Forms.TabControl()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.UtilitiesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_TitleChange = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_CheckForUpdate = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_DeleteKP = New System.Windows.Forms.ToolStripMenuItem()
        Me.menu_DeleteAllKP = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_EditStoredKP = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Backup = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Info = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.TabPageImp.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Pan_ImpOK.SuspendLayout()
        Me.Pan_ImpKf.SuspendLayout()
        Me.Pan_ImpPen.SuspendLayout()
        Me.TabPageExp.SuspendLayout()
        Me.Pan_ExpOK.SuspendLayout()
        Me.Pan_ExpPen.SuspendLayout()
        Me.Pan_ExpKf.SuspendLayout()
        Me.Tab_ImportExportSqData.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Txt_ExpName
        '
        Me.Txt_ExpName.BackColor = System.Drawing.Color.LightCyan
        Me.Txt_ExpName.Location = New System.Drawing.Point(8, 25)
        Me.Txt_ExpName.MaxLength = 60
        Me.Txt_ExpName.Name = "Txt_ExpName"
        Me.Txt_ExpName.Size = New System.Drawing.Size(358, 20)
        Me.Txt_ExpName.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.Txt_ExpName, "Type here a title to fully describe the set of K-factors and/or Penalties you wan" & _
        "t to save")
        '
        'Rad_ExpKonly
        '
        Me.Rad_ExpKonly.AutoSize = True
        Me.Rad_ExpKonly.Location = New System.Drawing.Point(20, 424)
        Me.Rad_ExpKonly.Name = "Rad_ExpKonly"
        Me.Rad_ExpKonly.Size = New System.Drawing.Size(222, 17)
        Me.Rad_ExpKonly.TabIndex = 92
        Me.Rad_ExpKonly.Text = "Figure K's ONLY, no O/all K's or Penalties"
        Me.ToolTip1.SetToolTip(Me.Rad_ExpKonly, "Export / store only the figure K-factors")
        Me.Rad_ExpKonly.UseVisualStyleBackColor = True
        '
        'Rad_ExpPonly
        '
        Me.Rad_ExpPonly.AutoSize = True
        Me.Rad_ExpPonly.Location = New System.Drawing.Point(20, 441)
        Me.Rad_ExpPonly.Name = "Rad_ExpPonly"
        Me.Rad_ExpPonly.Size = New System.Drawing.Size(231, 17)
        Me.Rad_ExpPonly.TabIndex = 93
        Me.Rad_ExpPonly.Text = "Penalties and O/all K's ONLY, no Figure K's"
        Me.ToolTip1.SetToolTip(Me.Rad_ExpPonly, "Export / store only the overall K-factors and the Penalties")
        Me.Rad_ExpPonly.UseVisualStyleBackColor = True
        '
        'Rad_ExpKandP
        '
        Me.Rad_ExpKandP.AutoSize = True
        Me.Rad_ExpKandP.Checked = True
        Me.Rad_ExpKandP.Location = New System.Drawing.Point(20, 407)
        Me.Rad_ExpKandP.Name = "Rad_ExpKandP"
        Me.Rad_ExpKandP.Size = New System.Drawing.Size(187, 17)
        Me.Rad_ExpKandP.TabIndex = 94
        Me.Rad_ExpKandP.TabStop = True
        Me.Rad_ExpKandP.Text = "All K-factors/codes AND Penalties"
        Me.ToolTip1.SetToolTip(Me.Rad_ExpKandP, "Export / store all the figure and overall K-factors and the Penalties")
        Me.Rad_ExpKandP.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label24.Location = New System.Drawing.Point(11, 387)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(236, 15)
        Me.Label24.TabIndex = 95
        Me.Label24.Text = "Export this data set into DRARATIA's store with:"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStrip_DeleteOneKP, Me.ToolStrip_DeleteAllKP, Me.ToolStripSeparator1, Me.ToolStrip_CheckForUpdate, Me.ToolStrip_EditStoredKP, Me.ToolStrip_Backup, Me.ToolStrip_Help})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.ShowImageMargin = False
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(240, 142)
        '
        'ToolStrip_DeleteOneKP
        '
        Me.ToolStrip_DeleteOneKP.Name = "ToolStrip_DeleteOneKP"
        Me.ToolStrip_DeleteOneKP.Size = New System.Drawing.Size(239, 22)
        Me.ToolStrip_DeleteOneKP.Text = "Delete ONLY this set of K's and P's"
        '
        'ToolStrip_DeleteAllKP
        '
        Me.ToolStrip_DeleteAllKP.ForeColor = System.Drawing.Color.DarkRed
        Me.ToolStrip_DeleteAllKP.Name = "ToolStrip_DeleteAllKP"
        Me.ToolStrip_DeleteAllKP.Size = New System.Drawing.Size(239, 22)
        Me.ToolStrip_DeleteAllKP.Text = "Delete ALL your stored K's and P's"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(236, 6)
        '
        'ToolStrip_CheckForUpdate
        '
        Me.ToolStrip_CheckForUpdate.Name = "ToolStrip_CheckForUpdate"
        Me.ToolStrip_CheckForUpdate.Size = New System.Drawing.Size(239, 22)
        Me.ToolStrip_CheckForUpdate.Text = "Check online for K+P data file update"
        '
        'ToolStrip_EditStoredKP
        '
        Me.ToolStrip_EditStoredKP.Name = "ToolStrip_EditStoredKP"
        Me.ToolStrip_EditStoredKP.Size = New System.Drawing.Size(239, 22)
        Me.ToolStrip_EditStoredKP.Text = "Edit the K-factors + Penalties data file"
        '
        'ToolStrip_Backup
        '
        Me.ToolStrip_Backup.Name = "ToolStrip_Backup"
        Me.ToolStrip_Backup.Size = New System.Drawing.Size(239, 22)
        Me.ToolStrip_Backup.Text = "Store a Back-Up copy of this contest file"
        '
        'ToolStrip_Help
        '
        Me.ToolStrip_Help.Name = "ToolStrip_Help"
        Me.ToolStrip_Help.Size = New System.Drawing.Size(239, 22)
        Me.ToolStrip_Help.Text = "Instructions for this form"
        '
        'Lab_ExpKoall
        '
        Me.Lab_ExpKoall.BackColor = System.Drawing.Color.Transparent
        Me.Lab_ExpKoall.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lab_ExpKoall.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_ExpKoall.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_ExpKoall.Location = New System.Drawing.Point(7, 6)
        Me.Lab_ExpKoall.Name = "Lab_ExpKoall"
        Me.Lab_ExpKoall.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lab_ExpKoall.Size = New System.Drawing.Size(111, 15)
        Me.Lab_ExpKoall.TabIndex = 79
        Me.Lab_ExpKoall.Text = "Overall K-factors"
        '
        'Lab_ExpKheader
        '
        Me.Lab_ExpKheader.AutoSize = True
        Me.Lab_ExpKheader.BackColor = System.Drawing.Color.Transparent
        Me.Lab_ExpKheader.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lab_ExpKheader.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_ExpKheader.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_ExpKheader.Location = New System.Drawing.Point(7, 5)
        Me.Lab_ExpKheader.Name = "Lab_ExpKheader"
        Me.Lab_ExpKheader.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lab_ExpKheader.Size = New System.Drawing.Size(52, 13)
        Me.Lab_ExpKheader.TabIndex = 78
        Me.Lab_ExpKheader.Text = "Figures:"
        '
        'Lab_ExpPheader
        '
        Me.Lab_ExpPheader.AutoSize = True
        Me.Lab_ExpPheader.BackColor = System.Drawing.Color.Transparent
        Me.Lab_ExpPheader.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lab_ExpPheader.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_ExpPheader.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_ExpPheader.Location = New System.Drawing.Point(7, 5)
        Me.Lab_ExpPheader.Name = "Lab_ExpPheader"
        Me.Lab_ExpPheader.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lab_ExpPheader.Size = New System.Drawing.Size(63, 13)
        Me.Lab_ExpPheader.TabIndex = 74
        Me.Lab_ExpPheader.Text = "Penalties:"
        '
        'Lab_ImpToSeq
        '
        Me.Lab_ImpToSeq.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_ImpToSeq.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_ImpToSeq.Location = New System.Drawing.Point(10, 71)
        Me.Lab_ImpToSeq.Name = "Lab_ImpToSeq"
        Me.Lab_ImpToSeq.Size = New System.Drawing.Size(356, 16)
        Me.Lab_ImpToSeq.TabIndex = 102
        Me.Lab_ImpToSeq.Text = "[this is set by software]"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label26.Location = New System.Drawing.Point(9, 58)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(130, 12)
        Me.Label26.TabIndex = 101
        Me.Label26.Text = "The open contest Sequence is:"
        '
        'Rad_ImpKonly
        '
        Me.Rad_ImpKonly.AutoSize = True
        Me.Rad_ImpKonly.Location = New System.Drawing.Point(20, 424)
        Me.Rad_ImpKonly.Name = "Rad_ImpKonly"
        Me.Rad_ImpKonly.Size = New System.Drawing.Size(222, 17)
        Me.Rad_ImpKonly.TabIndex = 75
        Me.Rad_ImpKonly.Text = "Figure K's ONLY, no O/all K's or Penalties"
        Me.ToolTip1.SetToolTip(Me.Rad_ImpKonly, "Import only the figure K-factors into your sequence")
        Me.Rad_ImpKonly.UseVisualStyleBackColor = True
        '
        'Rad_ImpPonly
        '
        Me.Rad_ImpPonly.AutoSize = True
        Me.Rad_ImpPonly.Location = New System.Drawing.Point(20, 441)
        Me.Rad_ImpPonly.Name = "Rad_ImpPonly"
        Me.Rad_ImpPonly.Size = New System.Drawing.Size(231, 17)
        Me.Rad_ImpPonly.TabIndex = 76
        Me.Rad_ImpPonly.Text = "Penalties and O/all K's ONLY, no Figure K's"
        Me.ToolTip1.SetToolTip(Me.Rad_ImpPonly, "Import only the overall K-factors and Penalties into your sequence")
        Me.Rad_ImpPonly.UseVisualStyleBackColor = True
        '
        'Rad_ImpKandP
        '
        Me.Rad_ImpKandP.AutoSize = True
        Me.Rad_ImpKandP.Checked = True
        Me.Rad_ImpKandP.Location = New System.Drawing.Point(20, 407)
        Me.Rad_ImpKandP.Name = "Rad_ImpKandP"
        Me.Rad_ImpKandP.Size = New System.Drawing.Size(187, 17)
        Me.Rad_ImpKandP.TabIndex = 77
        Me.Rad_ImpKandP.TabStop = True
        Me.Rad_ImpKandP.Text = "All K-factors/codes AND Penalties"
        Me.ToolTip1.SetToolTip(Me.Rad_ImpKandP, "Import all the figure and overall K-factors and the Penalties into your sequence")
        Me.Rad_ImpKandP.UseVisualStyleBackColor = True
        '
        'Lab_ToDo
        '
        Me.Lab_ToDo.AutoSize = True
        Me.Lab_ToDo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_ToDo.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_ToDo.Location = New System.Drawing.Point(11, 387)
        Me.Lab_ToDo.Name = "Lab_ToDo"
        Me.Lab_ToDo.Size = New System.Drawing.Size(244, 15)
        Me.Lab_ToDo.TabIndex = 78
        Me.Lab_ToDo.Text = "Import this data set into your sequence with:"
        '
        'Combo_StoredData
        '
        Me.Combo_StoredData.BackColor = System.Drawing.Color.Honeydew
        Me.Combo_StoredData.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_StoredData.DropDownWidth = 342
        Me.Combo_StoredData.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Combo_StoredData.FormattingEnabled = True
        Me.Combo_StoredData.Location = New System.Drawing.Point(8, 25)
        Me.Combo_StoredData.MaxDropDownItems = 25
        Me.Combo_StoredData.Name = "Combo_StoredData"
        Me.Combo_StoredData.Size = New System.Drawing.Size(358, 21)
        Me.Combo_StoredData.TabIndex = 92
        Me.ToolTip1.SetToolTip(Me.Combo_StoredData, "Select the set of K-factors and Penalties you want to import")
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(9, 53)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(133, 12)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "Your open contest Sequence is:"
        '
        'Lab_ExpFromSeq
        '
        Me.Lab_ExpFromSeq.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_ExpFromSeq.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_ExpFromSeq.Location = New System.Drawing.Point(10, 67)
        Me.Lab_ExpFromSeq.Name = "Lab_ExpFromSeq"
        Me.Lab_ExpFromSeq.Size = New System.Drawing.Size(355, 16)
        Me.Lab_ExpFromSeq.TabIndex = 4
        Me.Lab_ExpFromSeq.Text = "[this is set by software]"
        '
        'TabPageImp
        '
        Me.TabPageImp.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabPageImp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPageImp.Controls.Add(Me.Lab_FileDate)
        Me.TabPageImp.Controls.Add(Me.Panel1)
        Me.TabPageImp.Controls.Add(Me.Btn_CloseExit)
        Me.TabPageImp.Controls.Add(Me.Pan_ImpOK)
        Me.TabPageImp.Controls.Add(Me.Label26)
        Me.TabPageImp.Controls.Add(Me.Pan_ImpKf)
        Me.TabPageImp.Controls.Add(Me.Pan_ImpPen)
        Me.TabPageImp.Controls.Add(Me.Btn_Import)
        Me.TabPageImp.Controls.Add(Me.Rad_ImpKonly)
        Me.TabPageImp.Controls.Add(Me.Rad_ImpPonly)
        Me.TabPageImp.Controls.Add(Me.Rad_ImpKandP)
        Me.TabPageImp.Controls.Add(Me.Lab_ToDo)
        Me.TabPageImp.Controls.Add(Me.Combo_StoredData)
        Me.TabPageImp.Controls.Add(Me.Lab_ImpToSeq)
        Me.TabPageImp.Location = New System.Drawing.Point(4, 22)
        Me.TabPageImp.Name = "TabPageImp"
        Me.TabPageImp.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageImp.Size = New System.Drawing.Size(375, 473)
        Me.TabPageImp.TabIndex = 1
        Me.TabPageImp.Text = "Import and apply DRARATIA K's and P's"
        '
        'Lab_FileDate
        '
        Me.Lab_FileDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_FileDate.ForeColor = System.Drawing.Color.DimGray
        Me.Lab_FileDate.Location = New System.Drawing.Point(145, 49)
        Me.Lab_FileDate.Name = "Lab_FileDate"
        Me.Lab_FileDate.Size = New System.Drawing.Size(221, 18)
        Me.Lab_FileDate.TabIndex = 545
        Me.Lab_FileDate.Text = "Date of your K+P file"
        Me.Lab_FileDate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Rad_YourKP)
        Me.Panel1.Controls.Add(Me.Rad_DraratiaKP)
        Me.Panel1.Location = New System.Drawing.Point(9, 1)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(357, 24)
        Me.Panel1.TabIndex = 541
        '
        'Rad_YourKP
        '
        Me.Rad_YourKP.AutoSize = True
        Me.Rad_YourKP.Location = New System.Drawing.Point(218, 4)
        Me.Rad_YourKP.Name = "Rad_YourKP"
        Me.Rad_YourKP.Size = New System.Drawing.Size(136, 17)
        Me.Rad_YourKP.TabIndex = 545
        Me.Rad_YourKP.TabStop = True
        Me.Rad_YourKP.Text = "Your Saved K's and P's"
        Me.Rad_YourKP.UseVisualStyleBackColor = True
        '
        'Rad_DraratiaKP
        '
        Me.Rad_DraratiaKP.AutoSize = True
        Me.Rad_DraratiaKP.Location = New System.Drawing.Point(0, 4)
        Me.Rad_DraratiaKP.Name = "Rad_DraratiaKP"
        Me.Rad_DraratiaKP.Size = New System.Drawing.Size(213, 17)
        Me.Rad_DraratiaKP.TabIndex = 546
        Me.Rad_DraratiaKP.TabStop = True
        Me.Rad_DraratiaKP.Text = "DRARATIA Library of K-factors and Penalties"
        Me.Rad_DraratiaKP.UseVisualStyleBackColor = True
        '
        'Btn_CloseExit
        '
        Me.Btn_CloseExit.ForeColor = System.Drawing.Color.DarkRed
        Me.Btn_CloseExit.Image = CType(resources.GetObject("Btn_CloseExit.Image"), System.Drawing.Image)
        Me.Btn_CloseExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_CloseExit.Location = New System.Drawing.Point(269, 435)
        Me.Btn_CloseExit.Name = "Btn_CloseExit"
        Me.Btn_CloseExit.Size = New System.Drawing.Size(98, 23)
        Me.Btn_CloseExit.TabIndex = 544
        Me.Btn_CloseExit.Text = "Reject and exit"
        Me.Btn_CloseExit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Btn_CloseExit, "Close the form and Exit" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "without using this data")
        Me.Btn_CloseExit.UseVisualStyleBackColor = True
        '
        'Pan_ImpOK
        '
        Me.Pan_ImpOK.BackColor = System.Drawing.Color.Ivory
        Me.Pan_ImpOK.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pan_ImpOK.Controls.Add(Me.Lab_ImpKoAll)
        Me.Pan_ImpOK.Controls.Add(Me.Lab_ImpOKinfo)
        Me.Pan_ImpOK.Controls.Add(Me.LabImpOknum0110)
        Me.Pan_ImpOK.Controls.Add(Me.LabOK3Title)
        Me.Pan_ImpOK.Controls.Add(Me.LabImpOK3Val)
        Me.Pan_ImpOK.Controls.Add(Me.LabOaK3YN)
        Me.Pan_ImpOK.Controls.Add(Me.LabOK2Title)
        Me.Pan_ImpOK.Controls.Add(Me.LabImpOK2Val)
        Me.Pan_ImpOK.Controls.Add(Me.LabOaK2YN)
        Me.Pan_ImpOK.Controls.Add(Me.LabOK1Title)
        Me.Pan_ImpOK.Controls.Add(Me.LabImpOK1Val)
        Me.Pan_ImpOK.Controls.Add(Me.LabOaK1YN)
        Me.Pan_ImpOK.Location = New System.Drawing.Point(8, 291)
        Me.Pan_ImpOK.Name = "Pan_ImpOK"
        Me.Pan_ImpOK.Size = New System.Drawing.Size(358, 90)
        Me.Pan_ImpOK.TabIndex = 543
        '
        'Lab_ImpKoAll
        '
        Me.Lab_ImpKoAll.AutoSize = True
        Me.Lab_ImpKoAll.BackColor = System.Drawing.Color.Transparent
        Me.Lab_ImpKoAll.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lab_ImpKoAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_ImpKoAll.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_ImpKoAll.Location = New System.Drawing.Point(7, 6)
        Me.Lab_ImpKoAll.Name = "Lab_ImpKoAll"
        Me.Lab_ImpKoAll.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lab_ImpKoAll.Size = New System.Drawing.Size(102, 13)
        Me.Lab_ImpKoAll.TabIndex = 79
        Me.Lab_ImpKoAll.Text = "Overall K-factors"
        '
        'Lab_ImpOKinfo
        '
        Me.Lab_ImpOKinfo.AutoSize = True
        Me.Lab_ImpOKinfo.BackColor = System.Drawing.Color.Transparent
        Me.Lab_ImpOKinfo.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lab_ImpOKinfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_ImpOKinfo.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_ImpOKinfo.Location = New System.Drawing.Point(7, 22)
        Me.Lab_ImpOKinfo.Name = "Lab_ImpOKinfo"
        Me.Lab_ImpOKinfo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lab_ImpOKinfo.Size = New System.Drawing.Size(109, 13)
        Me.Lab_ImpOKinfo.TabIndex = 74
        Me.Lab_ImpOKinfo.Text = "Status, value and title"
        '
        'LabImpOknum0110
        '
        Me.LabImpOknum0110.BackColor = System.Drawing.Color.Transparent
        Me.LabImpOknum0110.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabImpOknum0110.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabImpOknum0110.ForeColor = System.Drawing.Color.Gray
        Me.LabImpOknum0110.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.LabImpOknum0110.Location = New System.Drawing.Point(1, 40)
        Me.LabImpOknum0110.Name = "LabImpOknum0110"
        Me.LabImpOknum0110.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabImpOknum0110.Size = New System.Drawing.Size(20, 40)
        Me.LabImpOknum0110.TabIndex = 541
        Me.LabImpOknum0110.Text = "1" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "3"
        Me.LabImpOknum0110.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabOK3Title
        '
        Me.LabOK3Title.AutoSize = True
        Me.LabOK3Title.BackColor = System.Drawing.Color.Transparent
        Me.LabOK3Title.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabOK3Title.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabOK3Title.ForeColor = System.Drawing.Color.DarkBlue
        Me.LabOK3Title.Location = New System.Drawing.Point(69, 66)
        Me.LabOK3Title.Name = "LabOK3Title"
        Me.LabOK3Title.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabOK3Title.Size = New System.Drawing.Size(27, 13)
        Me.LabOK3Title.TabIndex = 77
        Me.LabOK3Title.Text = "Title"
        '
        'LabImpOK3Val
        '
        Me.LabImpOK3Val.BackColor = System.Drawing.Color.Transparent
        Me.LabImpOK3Val.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabImpOK3Val.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabImpOK3Val.ForeColor = System.Drawing.Color.DarkBlue
        Me.LabImpOK3Val.Location = New System.Drawing.Point(44, 66)
        Me.LabImpOK3Val.Name = "LabImpOK3Val"
        Me.LabImpOK3Val.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabImpOK3Val.Size = New System.Drawing.Size(25, 13)
        Me.LabImpOK3Val.TabIndex = 77
        Me.LabImpOK3Val.Text = "Val"
        Me.LabImpOK3Val.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabOaK3YN
        '
        Me.LabOaK3YN.BackColor = System.Drawing.Color.Transparent
        Me.LabOaK3YN.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabOaK3YN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabOaK3YN.ForeColor = System.Drawing.Color.DarkBlue
        Me.LabOaK3YN.Location = New System.Drawing.Point(23, 66)
        Me.LabOaK3YN.Name = "LabOaK3YN"
        Me.LabOaK3YN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabOaK3YN.Size = New System.Drawing.Size(25, 13)
        Me.LabOaK3YN.TabIndex = 77
        Me.LabOaK3YN.Text = "YN"
        '
        'LabOK2Title
        '
        Me.LabOK2Title.AutoSize = True
        Me.LabOK2Title.BackColor = System.Drawing.Color.Transparent
        Me.LabOK2Title.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabOK2Title.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabOK2Title.ForeColor = System.Drawing.Color.DarkBlue
        Me.LabOK2Title.Location = New System.Drawing.Point(69, 53)
        Me.LabOK2Title.Name = "LabOK2Title"
        Me.LabOK2Title.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabOK2Title.Size = New System.Drawing.Size(27, 13)
        Me.LabOK2Title.TabIndex = 77
        Me.LabOK2Title.Text = "Title"
        '
        'LabImpOK2Val
        '
        Me.LabImpOK2Val.BackColor = System.Drawing.Color.Transparent
        Me.LabImpOK2Val.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabImpOK2Val.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabImpOK2Val.ForeColor = System.Drawing.Color.DarkBlue
        Me.LabImpOK2Val.Location = New System.Drawing.Point(44, 53)
        Me.LabImpOK2Val.Name = "LabImpOK2Val"
        Me.LabImpOK2Val.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabImpOK2Val.Size = New System.Drawing.Size(25, 13)
        Me.LabImpOK2Val.TabIndex = 77
        Me.LabImpOK2Val.Text = "Val"
        Me.LabImpOK2Val.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabOaK2YN
        '
        Me.LabOaK2YN.BackColor = System.Drawing.Color.Transparent
        Me.LabOaK2YN.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabOaK2YN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabOaK2YN.ForeColor = System.Drawing.Color.DarkBlue
        Me.LabOaK2YN.Location = New System.Drawing.Point(23, 53)
        Me.LabOaK2YN.Name = "LabOaK2YN"
        Me.LabOaK2YN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabOaK2YN.Size = New System.Drawing.Size(25, 13)
        Me.LabOaK2YN.TabIndex = 77
        Me.LabOaK2YN.Text = "YN"
        '
        'LabOK1Title
        '
        Me.LabOK1Title.AutoSize = True
        Me.LabOK1Title.BackColor = System.Drawing.Color.Transparent
        Me.LabOK1Title.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabOK1Title.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabOK1Title.ForeColor = System.Drawing.Color.DarkBlue
        Me.LabOK1Title.Location = New System.Drawing.Point(69, 40)
        Me.LabOK1Title.Name = "LabOK1Title"
        Me.LabOK1Title.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabOK1Title.Size = New System.Drawing.Size(27, 13)
        Me.LabOK1Title.TabIndex = 77
        Me.LabOK1Title.Text = "Title"
        '
        'LabImpOK1Val
        '
        Me.LabImpOK1Val.BackColor = System.Drawing.Color.Transparent
        Me.LabImpOK1Val.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabImpOK1Val.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabImpOK1Val.ForeColor = System.Drawing.Color.DarkBlue
        Me.LabImpOK1Val.Location = New System.Drawing.Point(44, 40)
        Me.LabImpOK1Val.Name = "LabImpOK1Val"
        Me.LabImpOK1Val.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabImpOK1Val.Size = New System.Drawing.Size(25, 13)
        Me.LabImpOK1Val.TabIndex = 77
        Me.LabImpOK1Val.Text = "Val"
        Me.LabImpOK1Val.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabOaK1YN
        '
        Me.LabOaK1YN.BackColor = System.Drawing.Color.Transparent
        Me.LabOaK1YN.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabOaK1YN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabOaK1YN.ForeColor = System.Drawing.Color.DarkBlue
        Me.LabOaK1YN.Location = New System.Drawing.Point(23, 40)
        Me.LabOaK1YN.Name = "LabOaK1YN"
        Me.LabOaK1YN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabOaK1YN.Size = New System.Drawing.Size(25, 13)
        Me.LabOaK1YN.TabIndex = 77
        Me.LabOaK1YN.Text = "YN"
        '
        'Pan_ImpKf
        '
        Me.Pan_ImpKf.BackColor = System.Drawing.Color.Ivory
        Me.Pan_ImpKf.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pan_ImpKf.Controls.Add(Me.LabImpKnum1120)
        Me.Pan_ImpKf.Controls.Add(Me.LabImpSf1120)
        Me.Pan_ImpKf.Controls.Add(Me.LabImpSf0110)
        Me.Pan_ImpKf.Controls.Add(Me.LabImpKf1120)
        Me.Pan_ImpKf.Controls.Add(Me.LabImpKf0110)
        Me.Pan_ImpKf.Controls.Add(Me.LabImpKnum0110)
        Me.Pan_ImpKf.Controls.Add(Me.Lab_ImpKtitle)
        Me.Pan_ImpKf.Controls.Add(Me.Lab_ImpKheader)
        Me.Pan_ImpKf.Controls.Add(Me.Lab_ImpKtotal)
        Me.Pan_ImpKf.Location = New System.Drawing.Point(8, 94)
        Me.Pan_ImpKf.Name = "Pan_ImpKf"
        Me.Pan_ImpKf.Size = New System.Drawing.Size(153, 198)
        Me.Pan_ImpKf.TabIndex = 542
        '
        'LabImpKnum1120
        '
        Me.LabImpKnum1120.BackColor = System.Drawing.Color.Transparent
        Me.LabImpKnum1120.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabImpKnum1120.ForeColor = System.Drawing.Color.Gray
        Me.LabImpKnum1120.Location = New System.Drawing.Point(73, 40)
        Me.LabImpKnum1120.Name = "LabImpKnum1120"
        Me.LabImpKnum1120.Size = New System.Drawing.Size(20, 130)
        Me.LabImpKnum1120.TabIndex = 545
        Me.LabImpKnum1120.Text = "11" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "12" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "13" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "14" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "15" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "16" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "17" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "18" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "19" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "20"
        Me.LabImpKnum1120.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabImpSf1120
        '
        Me.LabImpSf1120.BackColor = System.Drawing.Color.Transparent
        Me.LabImpSf1120.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabImpSf1120.ForeColor = System.Drawing.Color.DarkBlue
        Me.LabImpSf1120.Location = New System.Drawing.Point(116, 40)
        Me.LabImpSf1120.Name = "LabImpSf1120"
        Me.LabImpSf1120.Size = New System.Drawing.Size(22, 130)
        Me.LabImpSf1120.TabIndex = 545
        Me.LabImpSf1120.Text = "f11" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "f12" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "f13" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "f14" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "f15" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "f16" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "f17" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "f18" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "f19" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "f20"
        Me.LabImpSf1120.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabImpSf0110
        '
        Me.LabImpSf0110.BackColor = System.Drawing.Color.Transparent
        Me.LabImpSf0110.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabImpSf0110.ForeColor = System.Drawing.Color.DarkBlue
        Me.LabImpSf0110.Location = New System.Drawing.Point(43, 40)
        Me.LabImpSf0110.Name = "LabImpSf0110"
        Me.LabImpSf0110.Size = New System.Drawing.Size(22, 130)
        Me.LabImpSf0110.TabIndex = 545
        Me.LabImpSf0110.Text = "f01" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "f02" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "f03" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "f04" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "f05" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "f06" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "f07" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "f08" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "f09" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "f10"
        Me.LabImpSf0110.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabImpKf1120
        '
        Me.LabImpKf1120.BackColor = System.Drawing.Color.Transparent
        Me.LabImpKf1120.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabImpKf1120.ForeColor = System.Drawing.Color.DarkBlue
        Me.LabImpKf1120.Location = New System.Drawing.Point(93, 40)
        Me.LabImpKf1120.Name = "LabImpKf1120"
        Me.LabImpKf1120.Size = New System.Drawing.Size(26, 130)
        Me.LabImpKf1120.TabIndex = 545
        Me.LabImpKf1120.Text = "K11" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "K12" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "K13" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "K14" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "K15" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "K16" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "K17" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "K18" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "K19" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "K20"
        Me.LabImpKf1120.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabImpKf0110
        '
        Me.LabImpKf0110.BackColor = System.Drawing.Color.Transparent
        Me.LabImpKf0110.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabImpKf0110.ForeColor = System.Drawing.Color.DarkBlue
        Me.LabImpKf0110.Location = New System.Drawing.Point(20, 40)
        Me.LabImpKf0110.Name = "LabImpKf0110"
        Me.LabImpKf0110.Size = New System.Drawing.Size(26, 130)
        Me.LabImpKf0110.TabIndex = 545
        Me.LabImpKf0110.Text = "K01" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "K02" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "K03" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "K04" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "K05" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "K06" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "K07" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "K08" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "K09" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "K10"
        Me.LabImpKf0110.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabImpKnum0110
        '
        Me.LabImpKnum0110.BackColor = System.Drawing.Color.Transparent
        Me.LabImpKnum0110.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabImpKnum0110.ForeColor = System.Drawing.Color.Gray
        Me.LabImpKnum0110.Location = New System.Drawing.Point(1, 40)
        Me.LabImpKnum0110.Name = "LabImpKnum0110"
        Me.LabImpKnum0110.Size = New System.Drawing.Size(20, 130)
        Me.LabImpKnum0110.TabIndex = 545
        Me.LabImpKnum0110.Text = "1" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "3" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "4" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "5" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "6" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "7" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "8" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "9" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "10"
        Me.LabImpKnum0110.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Lab_ImpKtitle
        '
        Me.Lab_ImpKtitle.AutoSize = True
        Me.Lab_ImpKtitle.BackColor = System.Drawing.Color.Transparent
        Me.Lab_ImpKtitle.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lab_ImpKtitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_ImpKtitle.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_ImpKtitle.Location = New System.Drawing.Point(7, 21)
        Me.Lab_ImpKtitle.Name = "Lab_ImpKtitle"
        Me.Lab_ImpKtitle.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lab_ImpKtitle.Size = New System.Drawing.Size(103, 13)
        Me.Lab_ImpKtitle.TabIndex = 78
        Me.Lab_ImpKtitle.Text = "K-factors and Codes"
        '
        'Lab_ImpKheader
        '
        Me.Lab_ImpKheader.AutoSize = True
        Me.Lab_ImpKheader.BackColor = System.Drawing.Color.Transparent
        Me.Lab_ImpKheader.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lab_ImpKheader.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_ImpKheader.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_ImpKheader.Location = New System.Drawing.Point(7, 5)
        Me.Lab_ImpKheader.Name = "Lab_ImpKheader"
        Me.Lab_ImpKheader.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lab_ImpKheader.Size = New System.Drawing.Size(52, 13)
        Me.Lab_ImpKheader.TabIndex = 78
        Me.Lab_ImpKheader.Text = "Figures:"
        '
        'Lab_ImpKtotal
        '
        Me.Lab_ImpKtotal.AutoSize = True
        Me.Lab_ImpKtotal.BackColor = System.Drawing.Color.Transparent
        Me.Lab_ImpKtotal.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lab_ImpKtotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_ImpKtotal.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_ImpKtotal.Location = New System.Drawing.Point(3, 175)
        Me.Lab_ImpKtotal.Name = "Lab_ImpKtotal"
        Me.Lab_ImpKtotal.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lab_ImpKtotal.Size = New System.Drawing.Size(140, 13)
        Me.Lab_ImpKtotal.TabIndex = 78
        Me.Lab_ImpKtotal.Text = "Total figure K = (set in code)"
        '
        'Pan_ImpPen
        '
        Me.Pan_ImpPen.BackColor = System.Drawing.Color.Ivory
        Me.Pan_ImpPen.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pan_ImpPen.Controls.Add(Me.LabImpPnum0110)
        Me.Pan_ImpPen.Controls.Add(Me.LabImpPenTitles)
        Me.Pan_ImpPen.Controls.Add(Me.LabImpPenVals)
        Me.Pan_ImpPen.Controls.Add(Me.LabImpPenYN)
        Me.Pan_ImpPen.Controls.Add(Me.Lab_ImpPinfo)
        Me.Pan_ImpPen.Controls.Add(Me.Lab_ImpPheader)
        Me.Pan_ImpPen.Location = New System.Drawing.Point(160, 94)
        Me.Pan_ImpPen.Name = "Pan_ImpPen"
        Me.Pan_ImpPen.Size = New System.Drawing.Size(206, 198)
        Me.Pan_ImpPen.TabIndex = 541
        '
        'LabImpPnum0110
        '
        Me.LabImpPnum0110.BackColor = System.Drawing.Color.Transparent
        Me.LabImpPnum0110.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabImpPnum0110.ForeColor = System.Drawing.Color.Gray
        Me.LabImpPnum0110.Location = New System.Drawing.Point(1, 40)
        Me.LabImpPnum0110.Name = "LabImpPnum0110"
        Me.LabImpPnum0110.Size = New System.Drawing.Size(20, 130)
        Me.LabImpPnum0110.TabIndex = 545
        Me.LabImpPnum0110.Text = "1" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "3" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "4" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "5" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "6" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "7" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "8" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "9" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "10"
        Me.LabImpPnum0110.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabImpPenTitles
        '
        Me.LabImpPenTitles.BackColor = System.Drawing.Color.Transparent
        Me.LabImpPenTitles.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabImpPenTitles.ForeColor = System.Drawing.Color.DarkBlue
        Me.LabImpPenTitles.Location = New System.Drawing.Point(73, 40)
        Me.LabImpPenTitles.Name = "LabImpPenTitles"
        Me.LabImpPenTitles.Size = New System.Drawing.Size(125, 130)
        Me.LabImpPenTitles.TabIndex = 545
        Me.LabImpPenTitles.Text = "PnTxt01" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "PnTxt02" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "PnTxt03" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "PnTxt04" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "PnTxt05" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "PnTxt06" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "PnTxt07" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "PnTxt08" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "PnTxt09" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "PnTxt10"
        '
        'LabImpPenVals
        '
        Me.LabImpPenVals.BackColor = System.Drawing.Color.Transparent
        Me.LabImpPenVals.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabImpPenVals.ForeColor = System.Drawing.Color.DarkBlue
        Me.LabImpPenVals.Location = New System.Drawing.Point(46, 40)
        Me.LabImpPenVals.Name = "LabImpPenVals"
        Me.LabImpPenVals.Size = New System.Drawing.Size(27, 130)
        Me.LabImpPenVals.TabIndex = 545
        Me.LabImpPenVals.Text = "P01" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "P02" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "P03" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "P04" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "P05" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "P06" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "P07" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "P08" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "P09" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "P10"
        Me.LabImpPenVals.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabImpPenYN
        '
        Me.LabImpPenYN.BackColor = System.Drawing.Color.Transparent
        Me.LabImpPenYN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabImpPenYN.ForeColor = System.Drawing.Color.DarkBlue
        Me.LabImpPenYN.Location = New System.Drawing.Point(21, 40)
        Me.LabImpPenYN.Name = "LabImpPenYN"
        Me.LabImpPenYN.Size = New System.Drawing.Size(27, 130)
        Me.LabImpPenYN.TabIndex = 545
        Me.LabImpPenYN.Text = "Yes" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "-" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Yes" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "-" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Yes" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "-" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Yes" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "-" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "Yes" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "-"
        Me.LabImpPenYN.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Lab_ImpPinfo
        '
        Me.Lab_ImpPinfo.AutoSize = True
        Me.Lab_ImpPinfo.BackColor = System.Drawing.Color.Transparent
        Me.Lab_ImpPinfo.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lab_ImpPinfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_ImpPinfo.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_ImpPinfo.Location = New System.Drawing.Point(7, 21)
        Me.Lab_ImpPinfo.Name = "Lab_ImpPinfo"
        Me.Lab_ImpPinfo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lab_ImpPinfo.Size = New System.Drawing.Size(109, 13)
        Me.Lab_ImpPinfo.TabIndex = 74
        Me.Lab_ImpPinfo.Text = "Status, value and title"
        '
        'Lab_ImpPheader
        '
        Me.Lab_ImpPheader.AutoSize = True
        Me.Lab_ImpPheader.BackColor = System.Drawing.Color.Transparent
        Me.Lab_ImpPheader.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lab_ImpPheader.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_ImpPheader.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_ImpPheader.Location = New System.Drawing.Point(7, 5)
        Me.Lab_ImpPheader.Name = "Lab_ImpPheader"
        Me.Lab_ImpPheader.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lab_ImpPheader.Size = New System.Drawing.Size(63, 13)
        Me.Lab_ImpPheader.TabIndex = 74
        Me.Lab_ImpPheader.Text = "Penalties:"
        '
        'Btn_Import
        '
        Me.Btn_Import.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_Import.ForeColor = System.Drawing.Color.DarkBlue
        Me.Btn_Import.Image = CType(resources.GetObject("Btn_Import.Image"), System.Drawing.Image)
        Me.Btn_Import.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Btn_Import.Location = New System.Drawing.Point(268, 388)
        Me.Btn_Import.Name = "Btn_Import"
        Me.Btn_Import.Size = New System.Drawing.Size(98, 35)
        Me.Btn_Import.TabIndex = 94
        Me.Btn_Import.Text = "Import the   " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "selected data"
        Me.Btn_Import.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Btn_Import, "Import the selected set of data into your sequence")
        Me.Btn_Import.UseVisualStyleBackColor = True
        '
        'TabPageExp
        '
        Me.TabPageExp.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TabPageExp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPageExp.Controls.Add(Me.Label1)
        Me.TabPageExp.Controls.Add(Me.Pan_ExpOK)
        Me.TabPageExp.Controls.Add(Me.Lab_Stored)
        Me.TabPageExp.Controls.Add(Me.Rad_ExpKonly)
        Me.TabPageExp.Controls.Add(Me.Lab_ExpFromSeq)
        Me.TabPageExp.Controls.Add(Me.Pan_ExpPen)
        Me.TabPageExp.Controls.Add(Me.Pan_ExpKf)
        Me.TabPageExp.Controls.Add(Me.Label6)
        Me.TabPageExp.Controls.Add(Me.Rad_ExpPonly)
        Me.TabPageExp.Controls.Add(Me.Rad_ExpKandP)
        Me.TabPageExp.Controls.Add(Me.Label24)
        Me.TabPageExp.Controls.Add(Me.Txt_ExpName)
        Me.TabPageExp.Controls.Add(Me.Btn_Export)
        Me.TabPageExp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPageExp.Location = New System.Drawing.Point(4, 22)
        Me.TabPageExp.Name = "TabPageExp"
        Me.TabPageExp.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageExp.Size = New System.Drawing.Size(375, 473)
        Me.TabPageExp.TabIndex = 0
        Me.TabPageExp.Text = "Export and Save your own K's and P's"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(11, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(324, 13)
        Me.Label1.TabIndex = 544
        Me.Label1.Text = "Enter a title to store this set of your personal K-factors and Penalties"
        '
        'Pan_ExpOK
        '
        Me.Pan_ExpOK.BackColor = System.Drawing.Color.Ivory
        Me.Pan_ExpOK.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pan_ExpOK.Controls.Add(Me.Lab_ExpKoall)
        Me.Pan_ExpOK.Controls.Add(Me.Label3)
        Me.Pan_ExpOK.Controls.Add(Me.LabExpOaK3Title)
        Me.Pan_ExpOK.Controls.Add(Me.LabExpOKnum0110)
        Me.Pan_ExpOK.Controls.Add(Me.LabExpOaK1YN)
        Me.Pan_ExpOK.Controls.Add(Me.LabExpOaK1Title)
        Me.Pan_ExpOK.Controls.Add(Me.LabExpOaK3Val)
        Me.Pan_ExpOK.Controls.Add(Me.LabExpOaK1Val)
        Me.Pan_ExpOK.Controls.Add(Me.LabExpOaK2YN)
        Me.Pan_ExpOK.Controls.Add(Me.LabExpOaK3YN)
        Me.Pan_ExpOK.Controls.Add(Me.LabExpOaK2Val)
        Me.Pan_ExpOK.Controls.Add(Me.LabExpOaK2Title)
        Me.Pan_ExpOK.Location = New System.Drawing.Point(8, 291)
        Me.Pan_ExpOK.Name = "Pan_ExpOK"
        Me.Pan_ExpOK.Size = New System.Drawing.Size(358, 90)
        Me.Pan_ExpOK.TabIndex = 543
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label3.Location = New System.Drawing.Point(7, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(109, 13)
        Me.Label3.TabIndex = 74
        Me.Label3.Text = "Status, value and title"
        '
        'LabExpOaK3Title
        '
        Me.LabExpOaK3Title.AutoSize = True
        Me.LabExpOaK3Title.BackColor = System.Drawing.Color.Transparent
        Me.LabExpOaK3Title.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabExpOaK3Title.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabExpOaK3Title.ForeColor = System.Drawing.Color.DarkBlue
        Me.LabExpOaK3Title.Location = New System.Drawing.Point(69, 66)
        Me.LabExpOaK3Title.Name = "LabExpOaK3Title"
        Me.LabExpOaK3Title.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabExpOaK3Title.Size = New System.Drawing.Size(27, 13)
        Me.LabExpOaK3Title.TabIndex = 77
        Me.LabExpOaK3Title.Text = "Title"
        '
        'LabExpOKnum0110
        '
        Me.LabExpOKnum0110.BackColor = System.Drawing.Color.Transparent
        Me.LabExpOKnum0110.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabExpOKnum0110.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabExpOKnum0110.ForeColor = System.Drawing.Color.Gray
        Me.LabExpOKnum0110.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabExpOKnum0110.Location = New System.Drawing.Point(1, 40)
        Me.LabExpOKnum0110.Name = "LabExpOKnum0110"
        Me.LabExpOKnum0110.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabExpOKnum0110.Size = New System.Drawing.Size(20, 40)
        Me.LabExpOKnum0110.TabIndex = 541
        Me.LabExpOKnum0110.Text = "1" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "3"
        Me.LabExpOKnum0110.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabExpOaK1YN
        '
        Me.LabExpOaK1YN.BackColor = System.Drawing.Color.Transparent
        Me.LabExpOaK1YN.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabExpOaK1YN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabExpOaK1YN.ForeColor = System.Drawing.Color.DarkBlue
        Me.LabExpOaK1YN.Location = New System.Drawing.Point(23, 40)
        Me.LabExpOaK1YN.Name = "LabExpOaK1YN"
        Me.LabExpOaK1YN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabExpOaK1YN.Size = New System.Drawing.Size(25, 13)
        Me.LabExpOaK1YN.TabIndex = 77
        Me.LabExpOaK1YN.Text = "YN"
        '
        'LabExpOaK1Title
        '
        Me.LabExpOaK1Title.AutoSize = True
        Me.LabExpOaK1Title.BackColor = System.Drawing.Color.Transparent
        Me.LabExpOaK1Title.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabExpOaK1Title.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabExpOaK1Title.ForeColor = System.Drawing.Color.DarkBlue
        Me.LabExpOaK1Title.Location = New System.Drawing.Point(69, 40)
        Me.LabExpOaK1Title.Name = "LabExpOaK1Title"
        Me.LabExpOaK1Title.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabExpOaK1Title.Size = New System.Drawing.Size(27, 13)
        Me.LabExpOaK1Title.TabIndex = 77
        Me.LabExpOaK1Title.Text = "Title"
        '
        'LabExpOaK3Val
        '
        Me.LabExpOaK3Val.BackColor = System.Drawing.Color.Transparent
        Me.LabExpOaK3Val.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabExpOaK3Val.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabExpOaK3Val.ForeColor = System.Drawing.Color.DarkBlue
        Me.LabExpOaK3Val.Location = New System.Drawing.Point(44, 66)
        Me.LabExpOaK3Val.Name = "LabExpOaK3Val"
        Me.LabExpOaK3Val.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabExpOaK3Val.Size = New System.Drawing.Size(25, 13)
        Me.LabExpOaK3Val.TabIndex = 77
        Me.LabExpOaK3Val.Text = "Val"
        Me.LabExpOaK3Val.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabExpOaK1Val
        '
        Me.LabExpOaK1Val.BackColor = System.Drawing.Color.Transparent
        Me.LabExpOaK1Val.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabExpOaK1Val.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabExpOaK1Val.ForeColor = System.Drawing.Color.DarkBlue
        Me.LabExpOaK1Val.Location = New System.Drawing.Point(44, 40)
        Me.LabExpOaK1Val.Name = "LabExpOaK1Val"
        Me.LabExpOaK1Val.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabExpOaK1Val.Size = New System.Drawing.Size(25, 13)
        Me.LabExpOaK1Val.TabIndex = 77
        Me.LabExpOaK1Val.Text = "Val"
        Me.LabExpOaK1Val.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabExpOaK2YN
        '
        Me.LabExpOaK2YN.BackColor = System.Drawing.Color.Transparent
        Me.LabExpOaK2YN.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabExpOaK2YN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabExpOaK2YN.ForeColor = System.Drawing.Color.DarkBlue
        Me.LabExpOaK2YN.Location = New System.Drawing.Point(23, 53)
        Me.LabExpOaK2YN.Name = "LabExpOaK2YN"
        Me.LabExpOaK2YN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabExpOaK2YN.Size = New System.Drawing.Size(25, 13)
        Me.LabExpOaK2YN.TabIndex = 77
        Me.LabExpOaK2YN.Text = "YN"
        '
        'LabExpOaK3YN
        '
        Me.LabExpOaK3YN.BackColor = System.Drawing.Color.Transparent
        Me.LabExpOaK3YN.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabExpOaK3YN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabExpOaK3YN.ForeColor = System.Drawing.Color.DarkBlue
        Me.LabExpOaK3YN.Location = New System.Drawing.Point(23, 66)
        Me.LabExpOaK3YN.Name = "LabExpOaK3YN"
        Me.LabExpOaK3YN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabExpOaK3YN.Size = New System.Drawing.Size(25, 13)
        Me.LabExpOaK3YN.TabIndex = 77
        Me.LabExpOaK3YN.Text = "YN"
        '
        'LabExpOaK2Val
        '
        Me.LabExpOaK2Val.BackColor = System.Drawing.Color.Transparent
        Me.LabExpOaK2Val.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabExpOaK2Val.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabExpOaK2Val.ForeColor = System.Drawing.Color.DarkBlue
        Me.LabExpOaK2Val.Location = New System.Drawing.Point(44, 53)
        Me.LabExpOaK2Val.Name = "LabExpOaK2Val"
        Me.LabExpOaK2Val.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabExpOaK2Val.Size = New System.Drawing.Size(25, 13)
        Me.LabExpOaK2Val.TabIndex = 77
        Me.LabExpOaK2Val.Text = "Val"
        Me.LabExpOaK2Val.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabExpOaK2Title
        '
        Me.LabExpOaK2Title.AutoSize = True
        Me.LabExpOaK2Title.BackColor = System.Drawing.Color.Transparent
        Me.LabExpOaK2Title.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabExpOaK2Title.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabExpOaK2Title.ForeColor = System.Drawing.Color.DarkBlue
        Me.LabExpOaK2Title.Location = New System.Drawing.Point(69, 53)
        Me.LabExpOaK2Title.Name = "LabExpOaK2Title"
        Me.LabExpOaK2Title.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabExpOaK2Title.Size = New System.Drawing.Size(27, 13)
        Me.LabExpOaK2Title.TabIndex = 77
        Me.LabExpOaK2Title.Text = "Title"
        '
        'Lab_Stored
        '
        Me.Lab_Stored.BackColor = System.Drawing.Color.NavajoWhite
        Me.Lab_Stored.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lab_Stored.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_Stored.Image = CType(resources.GetObject("Lab_Stored.Image"), System.Drawing.Image)
        Me.Lab_Stored.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Lab_Stored.Location = New System.Drawing.Point(268, 426)
        Me.Lab_Stored.Name = "Lab_Stored"
        Me.Lab_Stored.Size = New System.Drawing.Size(98, 35)
        Me.Lab_Stored.TabIndex = 102
        Me.Lab_Stored.Text = "Your data    " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "has been Saved"
        Me.Lab_Stored.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Pan_ExpPen
        '
        Me.Pan_ExpPen.BackColor = System.Drawing.Color.Ivory
        Me.Pan_ExpPen.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pan_ExpPen.Controls.Add(Me.LabExpPenTitles)
        Me.Pan_ExpPen.Controls.Add(Me.LabExpPenVals)
        Me.Pan_ExpPen.Controls.Add(Me.LabExpPenYN)
        Me.Pan_ExpPen.Controls.Add(Me.LabExpPnum0110)
        Me.Pan_ExpPen.Controls.Add(Me.Lab_ExpPtitle)
        Me.Pan_ExpPen.Controls.Add(Me.Lab_ExpPheader)
        Me.Pan_ExpPen.Location = New System.Drawing.Point(160, 94)
        Me.Pan_ExpPen.Name = "Pan_ExpPen"
        Me.Pan_ExpPen.Size = New System.Drawing.Size(206, 198)
        Me.Pan_ExpPen.TabIndex = 541
        '
        'LabExpPenTitles
        '
        Me.LabExpPenTitles.BackColor = System.Drawing.Color.Transparent
        Me.LabExpPenTitles.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabExpPenTitles.ForeColor = System.Drawing.Color.DarkBlue
        Me.LabExpPenTitles.Location = New System.Drawing.Point(73, 40)
        Me.LabExpPenTitles.Name = "LabExpPenTitles"
        Me.LabExpPenTitles.Size = New System.Drawing.Size(125, 130)
        Me.LabExpPenTitles.TabIndex = 549
        Me.LabExpPenTitles.Text = "PnTxt01" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "PnTxt02" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "PnTxt03" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "PnTxt04" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "PnTxt05" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "PnTxt06" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "PnTxt07" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "PnTxt08" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "PnTxt09" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "PnTxt10"
        '
        'LabExpPenVals
        '
        Me.LabExpPenVals.BackColor = System.Drawing.Color.Transparent
        Me.LabExpPenVals.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabExpPenVals.ForeColor = System.Drawing.Color.DarkBlue
        Me.LabExpPenVals.Location = New System.Drawing.Point(46, 40)
        Me.LabExpPenVals.Name = "LabExpPenVals"
        Me.LabExpPenVals.Size = New System.Drawing.Size(27, 130)
        Me.LabExpPenVals.TabIndex = 548
        Me.LabExpPenVals.Text = "P01" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "P02" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "P03" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "P04" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "P05" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "P06" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "P07" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "P08" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "P09" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "P10"
        Me.LabExpPenVals.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabExpPenYN
        '
        Me.LabExpPenYN.BackColor = System.Drawing.Color.Transparent
        Me.LabExpPenYN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabExpPenYN.ForeColor = System.Drawing.Color.DarkBlue
        Me.LabExpPenYN.Location = New System.Drawing.Point(21, 40)
        Me.LabExpPenYN.Name = "LabExpPenYN"
        Me.LabExpPenYN.Size = New System.Drawing.Size(27, 130)
        Me.LabExpPenYN.TabIndex = 547
        Me.LabExpPenYN.Text = "Yes" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "-" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Yes" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "-" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Yes" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "-" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Yes" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "-" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "Yes" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "-"
        Me.LabExpPenYN.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabExpPnum0110
        '
        Me.LabExpPnum0110.BackColor = System.Drawing.Color.Transparent
        Me.LabExpPnum0110.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabExpPnum0110.ForeColor = System.Drawing.Color.Gray
        Me.LabExpPnum0110.Location = New System.Drawing.Point(2, 40)
        Me.LabExpPnum0110.Name = "LabExpPnum0110"
        Me.LabExpPnum0110.Size = New System.Drawing.Size(19, 130)
        Me.LabExpPnum0110.TabIndex = 546
        Me.LabExpPnum0110.Text = "1" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "3" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "4" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "5" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "6" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "7" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "8" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "9" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "10"
        Me.LabExpPnum0110.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Lab_ExpPtitle
        '
        Me.Lab_ExpPtitle.AutoSize = True
        Me.Lab_ExpPtitle.BackColor = System.Drawing.Color.Transparent
        Me.Lab_ExpPtitle.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lab_ExpPtitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_ExpPtitle.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_ExpPtitle.Location = New System.Drawing.Point(7, 21)
        Me.Lab_ExpPtitle.Name = "Lab_ExpPtitle"
        Me.Lab_ExpPtitle.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lab_ExpPtitle.Size = New System.Drawing.Size(109, 13)
        Me.Lab_ExpPtitle.TabIndex = 74
        Me.Lab_ExpPtitle.Text = "Status, value and title"
        '
        'Pan_ExpKf
        '
        Me.Pan_ExpKf.BackColor = System.Drawing.Color.Ivory
        Me.Pan_ExpKf.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pan_ExpKf.Controls.Add(Me.LabExpKf1120)
        Me.Pan_ExpKf.Controls.Add(Me.LabExpSf0110)
        Me.Pan_ExpKf.Controls.Add(Me.LabExpSf1120)
        Me.Pan_ExpKf.Controls.Add(Me.LabExpKf0110)
        Me.Pan_ExpKf.Controls.Add(Me.LabExpKnum1120)
        Me.Pan_ExpKf.Controls.Add(Me.LabExpKnum0110)
        Me.Pan_ExpKf.Controls.Add(Me.Lab_ExpKtitle)
        Me.Pan_ExpKf.Controls.Add(Me.Lab_ExpKheader)
        Me.Pan_ExpKf.Controls.Add(Me.LabExpKtotal)
        Me.Pan_ExpKf.Location = New System.Drawing.Point(8, 94)
        Me.Pan_ExpKf.Name = "Pan_ExpKf"
        Me.Pan_ExpKf.Size = New System.Drawing.Size(153, 198)
        Me.Pan_ExpKf.TabIndex = 542
        '
        'LabExpKf1120
        '
        Me.LabExpKf1120.BackColor = System.Drawing.Color.Transparent
        Me.LabExpKf1120.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabExpKf1120.ForeColor = System.Drawing.Color.DarkBlue
        Me.LabExpKf1120.Location = New System.Drawing.Point(93, 40)
        Me.LabExpKf1120.Name = "LabExpKf1120"
        Me.LabExpKf1120.Size = New System.Drawing.Size(26, 130)
        Me.LabExpKf1120.TabIndex = 546
        Me.LabExpKf1120.Text = "K11" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "K12" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "K13" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "K14" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "K15" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "K16" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "K17" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "K18" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "K19" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "K20"
        Me.LabExpKf1120.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabExpSf0110
        '
        Me.LabExpSf0110.BackColor = System.Drawing.Color.Transparent
        Me.LabExpSf0110.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabExpSf0110.ForeColor = System.Drawing.Color.DarkBlue
        Me.LabExpSf0110.Location = New System.Drawing.Point(43, 40)
        Me.LabExpSf0110.Name = "LabExpSf0110"
        Me.LabExpSf0110.Size = New System.Drawing.Size(22, 130)
        Me.LabExpSf0110.TabIndex = 546
        Me.LabExpSf0110.Text = "f01" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "f02" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "f03" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "f04" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "f05" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "f06" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "f07" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "f08" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "f09" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "f10"
        Me.LabExpSf0110.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabExpSf1120
        '
        Me.LabExpSf1120.BackColor = System.Drawing.Color.Transparent
        Me.LabExpSf1120.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabExpSf1120.ForeColor = System.Drawing.Color.DarkBlue
        Me.LabExpSf1120.Location = New System.Drawing.Point(116, 40)
        Me.LabExpSf1120.Name = "LabExpSf1120"
        Me.LabExpSf1120.Size = New System.Drawing.Size(22, 130)
        Me.LabExpSf1120.TabIndex = 546
        Me.LabExpSf1120.Text = "f11" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "f12" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "f13" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "f14" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "f15" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "f16" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "f17" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "f18" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "f19" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "f20"
        Me.LabExpSf1120.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabExpKf0110
        '
        Me.LabExpKf0110.BackColor = System.Drawing.Color.Transparent
        Me.LabExpKf0110.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabExpKf0110.ForeColor = System.Drawing.Color.DarkBlue
        Me.LabExpKf0110.Location = New System.Drawing.Point(20, 40)
        Me.LabExpKf0110.Name = "LabExpKf0110"
        Me.LabExpKf0110.Size = New System.Drawing.Size(26, 130)
        Me.LabExpKf0110.TabIndex = 546
        Me.LabExpKf0110.Text = "K01" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "K02" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "K03" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "K04" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "K05" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "K06" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "K07" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "K08" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "K09" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "K10"
        Me.LabExpKf0110.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabExpKnum1120
        '
        Me.LabExpKnum1120.BackColor = System.Drawing.Color.Transparent
        Me.LabExpKnum1120.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabExpKnum1120.ForeColor = System.Drawing.Color.Gray
        Me.LabExpKnum1120.Location = New System.Drawing.Point(74, 40)
        Me.LabExpKnum1120.Name = "LabExpKnum1120"
        Me.LabExpKnum1120.Size = New System.Drawing.Size(19, 130)
        Me.LabExpKnum1120.TabIndex = 546
        Me.LabExpKnum1120.Text = "11" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "12" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "13" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "14" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "15" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "16" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "17" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "18" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "19" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "20"
        Me.LabExpKnum1120.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabExpKnum0110
        '
        Me.LabExpKnum0110.BackColor = System.Drawing.Color.Transparent
        Me.LabExpKnum0110.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabExpKnum0110.ForeColor = System.Drawing.Color.Gray
        Me.LabExpKnum0110.Location = New System.Drawing.Point(2, 40)
        Me.LabExpKnum0110.Name = "LabExpKnum0110"
        Me.LabExpKnum0110.Size = New System.Drawing.Size(19, 130)
        Me.LabExpKnum0110.TabIndex = 546
        Me.LabExpKnum0110.Text = "1" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "3" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "4" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "5" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "6" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "7" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "8" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "9" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "10"
        Me.LabExpKnum0110.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Lab_ExpKtitle
        '
        Me.Lab_ExpKtitle.AutoSize = True
        Me.Lab_ExpKtitle.BackColor = System.Drawing.Color.Transparent
        Me.Lab_ExpKtitle.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lab_ExpKtitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_ExpKtitle.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_ExpKtitle.Location = New System.Drawing.Point(7, 21)
        Me.Lab_ExpKtitle.Name = "Lab_ExpKtitle"
        Me.Lab_ExpKtitle.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lab_ExpKtitle.Size = New System.Drawing.Size(103, 13)
        Me.Lab_ExpKtitle.TabIndex = 78
        Me.Lab_ExpKtitle.Text = "K-factors and Codes"
        '
        'LabExpKtotal
        '
        Me.LabExpKtotal.AutoSize = True
        Me.LabExpKtotal.BackColor = System.Drawing.Color.Transparent
        Me.LabExpKtotal.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabExpKtotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabExpKtotal.ForeColor = System.Drawing.Color.DarkBlue
        Me.LabExpKtotal.Location = New System.Drawing.Point(3, 175)
        Me.LabExpKtotal.Name = "LabExpKtotal"
        Me.LabExpKtotal.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabExpKtotal.Size = New System.Drawing.Size(140, 13)
        Me.LabExpKtotal.TabIndex = 78
        Me.LabExpKtotal.Text = "Total figure K = (set in code)"
        '
        'Btn_Export
        '
        Me.Btn_Export.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_Export.ForeColor = System.Drawing.Color.DarkBlue
        Me.Btn_Export.Image = CType(resources.GetObject("Btn_Export.Image"), System.Drawing.Image)
        Me.Btn_Export.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Btn_Export.Location = New System.Drawing.Point(268, 388)
        Me.Btn_Export.Name = "Btn_Export"
        Me.Btn_Export.Size = New System.Drawing.Size(98, 35)
        Me.Btn_Export.TabIndex = 2
        Me.Btn_Export.Text = "Export the   " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "selected data"
        Me.Btn_Export.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Btn_Export, "Export this set of K-factors and/or Penalties to the stored data area")
        Me.Btn_Export.UseVisualStyleBackColor = True
        '
        'Tab_ImportExportSqData
        '
        Me.Tab_ImportExportSqData.Controls.Add(Me.TabPageImp)
        Me.Tab_ImportExportSqData.Controls.Add(Me.TabPageExp)
        Me.Tab_ImportExportSqData.Location = New System.Drawing.Point(8, 34)
        Me.Tab_ImportExportSqData.Name = "Tab_ImportExportSqData"
        Me.Tab_ImportExportSqData.SelectedIndex = 0
        Me.Tab_ImportExportSqData.ShowToolTips = True
        Me.Tab_ImportExportSqData.Size = New System.Drawing.Size(383, 499)
        Me.Tab_ImportExportSqData.TabIndex = 102
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.MenuStrip1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UtilitiesToolStripMenuItem, Me.Menu_Info})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(396, 28)
        Me.MenuStrip1.TabIndex = 540
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'UtilitiesToolStripMenuItem
        '
        Me.UtilitiesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_TitleChange, Me.Menu_CheckForUpdate, Me.ToolStripSeparator5, Me.Menu_DeleteKP, Me.menu_DeleteAllKP, Me.ToolStripSeparator3, Me.Menu_EditStoredKP, Me.Menu_Backup})
        Me.UtilitiesToolStripMenuItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UtilitiesToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UtilitiesToolStripMenuItem.Image = My.Resources.Resources.menu_toolbox1
        Me.UtilitiesToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.UtilitiesToolStripMenuItem.Name = "UtilitiesToolStripMenuItem"
        Me.UtilitiesToolStripMenuItem.Size = New System.Drawing.Size(75, 24)
        Me.UtilitiesToolStripMenuItem.Text = " Toolbox"
        '
        'Menu_TitleChange
        '
        Me.Menu_TitleChange.Image = CType(resources.GetObject("Menu_TitleChange.Image"), System.Drawing.Image)
        Me.Menu_TitleChange.Name = "Menu_TitleChange"
        Me.Menu_TitleChange.Size = New System.Drawing.Size(360, 22)
        Me.Menu_TitleChange.Text = "Edit / change the title of this set of data"
        Me.Menu_TitleChange.ToolTipText = "Edit the name of the currently displayed set of" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "K's and P's but leave the K+P data unchanged."
        '
        'Menu_CheckForUpdate
        '
        Me.Menu_CheckForUpdate.Image = CType(resources.GetObject("Menu_CheckForUpdate.Image"), System.Drawing.Image)
        Me.Menu_CheckForUpdate.Name = "Menu_CheckForUpdate"
        Me.Menu_CheckForUpdate.Size = New System.Drawing.Size(360, 22)
        Me.Menu_CheckForUpdate.Text = "Check online for complete K+P library data file update"
        Me.Menu_CheckForUpdate.ToolTipText = "Access and review the up-to-date K+P library data" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "file held by the DRARATIA office. You can optionally" & _
    " use" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "this data file to completely replace your existing file."
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(357, 6)
        '
        'Menu_DeleteKP
        '
        Me.Menu_DeleteKP.Image = CType(resources.GetObject("Menu_DeleteKP.Image"), System.Drawing.Image)
        Me.Menu_DeleteKP.Name = "Menu_DeleteKP"
        Me.Menu_DeleteKP.Size = New System.Drawing.Size(360, 22)
        Me.Menu_DeleteKP.Text = "Delete ONLY this set of K's and P's from the displayed data"
        Me.Menu_DeleteKP.ToolTipText = "Deletes only THIS SET of stored K's and P's."
        '
        'menu_DeleteAllKP
        '
        Me.menu_DeleteAllKP.ForeColor = System.Drawing.Color.DarkRed
        Me.menu_DeleteAllKP.Image = CType(resources.GetObject("menu_DeleteAllKP.Image"), System.Drawing.Image)
        Me.menu_DeleteAllKP.Name = "menu_DeleteAllKP"
        Me.menu_DeleteAllKP.Size = New System.Drawing.Size(360, 22)
        Me.menu_DeleteAllKP.Text = "Delete ALL the stored K's and P's from the displayed data"
        Me.menu_DeleteAllKP.ToolTipText = "Deletes ALL of the stored K's and P's from the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "data set currenly displayed, either the DRARATIA" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "lib" & _
    "rary or your personal set of stored K's and P's."
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(357, 6)
        '
        'Menu_EditStoredKP
        '
        Me.Menu_EditStoredKP.Image = CType(resources.GetObject("Menu_EditStoredKP.Image"), System.Drawing.Image)
        Me.Menu_EditStoredKP.Name = "Menu_EditStoredKP"
        Me.Menu_EditStoredKP.Size = New System.Drawing.Size(360, 22)
        Me.Menu_EditStoredKP.Text = "Edit / change the DRARATIA library K-factors + Penalties data file"
        Me.Menu_EditStoredKP.ToolTipText = "Open the existing DRARATIA library K's and P's" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "data file and have complete access to" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ed" & _
    "it / change any details in any K+P set."
        '
        'Menu_Backup
        '
        Me.Menu_Backup.Image = CType(resources.GetObject("Menu_Backup.Image"), System.Drawing.Image)
        Me.Menu_Backup.Name = "Menu_Backup"
        Me.Menu_Backup.Size = New System.Drawing.Size(360, 22)
        Me.Menu_Backup.Text = "Store a Back-Up copy of this contest file"
        Me.Menu_Backup.ToolTipText = "Make a full Backup of the contest file "
        '
        'Menu_Info
        '
        Me.Menu_Info.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Menu_Info.Image = My.Resources.Resources.menu_help1
        Me.Menu_Info.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Menu_Info.Name = "Menu_Info"
        Me.Menu_Info.Size = New System.Drawing.Size(61, 24)
        Me.Menu_Info.Text = "Help"
        '
        'Frm_KPExportImport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(396, 540)
        Me.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.Tab_ImportExportSqData)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_KPExportImport"
        Me.Text = "    Import / Export using the Library of Saved K-factors & Penalties"
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.TabPageImp.ResumeLayout(False)
        Me.TabPageImp.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Pan_ImpOK.ResumeLayout(False)
        Me.Pan_ImpOK.PerformLayout()
        Me.Pan_ImpKf.ResumeLayout(False)
        Me.Pan_ImpKf.PerformLayout()
        Me.Pan_ImpPen.ResumeLayout(False)
        Me.Pan_ImpPen.PerformLayout()
        Me.TabPageExp.ResumeLayout(False)
        Me.TabPageExp.PerformLayout()
        Me.Pan_ExpOK.ResumeLayout(False)
        Me.Pan_ExpOK.PerformLayout()
        Me.Pan_ExpPen.ResumeLayout(False)
        Me.Pan_ExpPen.PerformLayout()
        Me.Pan_ExpKf.ResumeLayout(False)
        Me.Pan_ExpKf.PerformLayout()
        Me.Tab_ImportExportSqData.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
