Partial Class Frm_ResultsReportsCreate
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_ResultsReportsCreate))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Chk_Header = New System.Windows.Forms.CheckBox()
        Me.Btn_AddNew = New System.Windows.Forms.Button()
        Me.Btn_EditName = New System.Windows.Forms.Button()
        Me.Combo_Reports = New System.Windows.Forms.ComboBox()
        Me.Rad_RankPC = New System.Windows.Forms.RadioButton()
        Me.Rad_RankScores = New System.Windows.Forms.RadioButton()
        Me.Chk_AcReg = New System.Windows.Forms.CheckBox()
        Me.Chk_AcType = New System.Windows.Forms.CheckBox()
        Me.Chk_FlagIOC = New System.Windows.Forms.CheckBox()
        Me.Chk_FlightDirector = New System.Windows.Forms.CheckBox()
        Me.Chk_Jury = New System.Windows.Forms.CheckBox()
        Me.Chk_Assistants = New System.Windows.Forms.CheckBox()
        Me.Chk_Sponsor = New System.Windows.Forms.CheckBox()
        Me.Chk_Trophy = New System.Windows.Forms.CheckBox()
        Me.Chk_Sex = New System.Windows.Forms.CheckBox()
        Me.Chk_OtherKeyStaff = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Chk_PilotNumber = New System.Windows.Forms.CheckBox()
        Me.Chk_InclSeq = New System.Windows.Forms.CheckBox()
        Me.Lab_SeqExcl = New System.Windows.Forms.Label()
        Me.Btn_UnlinkSeq = New System.Windows.Forms.Button()
        Me.Btn_LinkSeq = New System.Windows.Forms.Button()
        Me.Chk_MemChap = New System.Windows.Forms.CheckBox()
        Me.Chk_ProvFinal = New System.Windows.Forms.CheckBox()
        Me.Lab_MedalsInfo = New System.Windows.Forms.Label()
        Me.Pbox_Bronze = New System.Windows.Forms.PictureBox()
        Me.Pbox_Gold = New System.Windows.Forms.PictureBox()
        Me.Pbox_Silver = New System.Windows.Forms.PictureBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Chk_AllSeqK = New System.Windows.Forms.CheckBox()
        Me.Chk_BestX = New System.Windows.Forms.CheckBox()
        Me.Pbx_MfArrow = New System.Windows.Forms.PictureBox()
        Me.Pbx_BestxArrow = New System.Windows.Forms.PictureBox()
        Me.Pbx_JnrRkyArrow = New System.Windows.Forms.PictureBox()
        Me.Btn_MFExit = New System.Windows.Forms.Button()
        Me.Btn_MFgo = New System.Windows.Forms.Button()
        Me.Btn_Discard = New System.Windows.Forms.Button()
        Me.Btn_BestXgo = New System.Windows.Forms.Button()
        Me.Btn_JuniorRookieExit = New System.Windows.Forms.Button()
        Me.Btn_JuniorRookieGo = New System.Windows.Forms.Button()
        Me.Rad_RepSortAlph = New System.Windows.Forms.RadioButton()
        Me.Rad_RepSortNum = New System.Windows.Forms.RadioButton()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStrip_Preview = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_Print = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_PrintDialog = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStrip_AddNewReport = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_EditTitle = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_SequenceLocking = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStrip_SaveStay = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_SaveExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_DiscardExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStrip_LogoPrinting = New System.Windows.Forms.ToolStripMenuItem()
        Me.Toolstrip_Margins = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_UserOptions = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStrip_HelpSystem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OutputMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Output_Preview = New System.Windows.Forms.ToolStripMenuItem()
        Me.Output_Print = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.UtilitiesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_NewReport = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_EditTitle = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_TitleEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_SeqLock = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Defaults = New System.Windows.Forms.ToolStripMenuItem()
        Me.SortingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_SortSeqNo = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_SortLevel = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_SortTitle = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_SortHeader = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_SortCalcMethod = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_SortColOrder = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_SortIncluded = New System.Windows.Forms.ToolStripMenuItem()
        Me.OutputToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Preview = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Print = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_PrintDialog = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_Logo = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Margins = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Info = New System.Windows.Forms.ToolStripMenuItem()
        Me.LstV_Seq = New System.Windows.Forms.ListView()
        Me.Level = New System.Windows.Forms.ColumnHeader()
        Me.SeqName = New System.Windows.Forms.ColumnHeader()
        Me.Col_Hdr = New System.Windows.Forms.ColumnHeader()
        Me.CalcStyle = New System.Windows.Forms.ColumnHeader()
        Me.SeqSelRank = New System.Windows.Forms.ColumnHeader()
        Me.Include = New System.Windows.Forms.ColumnHeader()
        Me.SequenceNo = New System.Windows.Forms.ColumnHeader()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Pan_Footer = New System.Windows.Forms.Panel()
        Me.Btn_CloseForm = New System.Windows.Forms.Button()
        Me.Pan_EdgeDown = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Lab_HeightExt = New System.Windows.Forms.Label()
        Me.Btn_Output = New System.Windows.Forms.Button()
        Me.Lab_WebRef = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.HdrStrip_1 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.HdrStrip_2 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.HdrStrip_3 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.HdrStrip_4 = New System.Windows.Forms.Label()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Chk_MFsetting = New System.Windows.Forms.CheckBox()
        Me.Chk_JunRkySetting = New System.Windows.Forms.CheckBox()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.HdrStrip_5 = New System.Windows.Forms.Label()
        Me.Lab_SeqLockInfo = New System.Windows.Forms.Label()
        Me.OutputList = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.OutputPreview = New System.Windows.Forms.ToolStripMenuItem()
        Me.OutputPrint = New System.Windows.Forms.ToolStripMenuItem()
        Me.Output_PrintDialog = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer_DropList = New System.Windows.Forms.Timer(Me.components)
        Me.SaveList = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Menu_SaveStay = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_SaveExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_DiscardExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer_NonActiveMessage = New System.Windows.Forms.Timer(Me.components)
        Me.Pan_MFsettings = New System.Windows.Forms.Panel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.Chk_WomenOnly = New System.Windows.Forms.CheckBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Chk_MenOnly = New System.Windows.Forms.CheckBox()
        Me.Rad_RankAllPilots = New System.Windows.Forms.RadioButton()
        Me.Rad_RankGender = New System.Windows.Forms.RadioButton()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Chk_MandF = New System.Windows.Forms.CheckBox()
        Me.Pan_BestXseqs = New System.Windows.Forms.Panel()
        Me.Rad_Percent = New System.Windows.Forms.RadioButton()
        Me.Rad_Score = New System.Windows.Forms.RadioButton()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.UpDown_BestX = New System.Windows.Forms.NumericUpDown()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Lab_BestXtext = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Pan_JnrRkySettings = New System.Windows.Forms.Panel()
        Me.Chk_AllPilots = New System.Windows.Forms.CheckBox()
        Me.Chk_Rookie = New System.Windows.Forms.CheckBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Chk_Junior = New System.Windows.Forms.CheckBox()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.Rad_TrueRank = New System.Windows.Forms.RadioButton()
        Me.Rad_JRrank = New System.Windows.Forms.RadioButton()
        Me.Rad_JRcolNo = New System.Windows.Forms.RadioButton()
        Me.Rad_JRcolYes = New System.Windows.Forms.RadioButton()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        CType(Me.Pbox_Bronze, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pbox_Gold, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pbox_Silver, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pbx_MfArrow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pbx_BestxArrow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pbx_JnrRkyArrow, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.OutputMenu.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.Pan_Footer.SuspendLayout()
        Me.Pan_EdgeDown.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.OutputList.SuspendLayout()
        Me.SaveList.SuspendLayout()
        Me.Pan_MFsettings.SuspendLayout()
        Me.Pan_BestXseqs.SuspendLayout()
        CType(Me.UpDown_BestX, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pan_JnrRkySettings.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.SuspendLayout()
        '
        'Chk_Header
        '
        Me.Chk_Header.AutoSize = True
        Me.Chk_Header.BackColor = System.Drawing.Color.Transparent
        Me.Chk_Header.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Chk_Header.FlatAppearance.BorderColor = System.Drawing.Color.Red
        Me.Chk_Header.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_Header.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Chk_Header.Location = New System.Drawing.Point(368, 15)
        Me.Chk_Header.Name = "Chk_Header"
        Me.Chk_Header.Size = New System.Drawing.Size(156, 43)
        Me.Chk_Header.TabIndex = 114
        Me.Chk_Header.Text = "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Combine all score columns" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "that have identical Headers"
        Me.ToolTip1.SetToolTip(Me.Chk_Header, resources.GetString("Chk_Header.ToolTip"))
        Me.Chk_Header.UseVisualStyleBackColor = False
        '
        'Btn_AddNew
        '
        Me.Btn_AddNew.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_AddNew.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_AddNew.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Btn_AddNew.Image = CType(resources.GetObject("Btn_AddNew.Image"), System.Drawing.Image)
        Me.Btn_AddNew.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Btn_AddNew.Location = New System.Drawing.Point(12, 50)
        Me.Btn_AddNew.Name = "Btn_AddNew"
        Me.Btn_AddNew.Size = New System.Drawing.Size(166, 23)
        Me.Btn_AddNew.TabIndex = 1
        Me.Btn_AddNew.Text = "Create a new Results Report"
        Me.Btn_AddNew.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Btn_AddNew, "Create a new Report title")
        Me.Btn_AddNew.UseVisualStyleBackColor = True
        '
        'Btn_EditName
        '
        Me.Btn_EditName.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_EditName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_EditName.ForeColor = System.Drawing.Color.DarkBlue
        Me.Btn_EditName.Image = CType(resources.GetObject("Btn_EditName.Image"), System.Drawing.Image)
        Me.Btn_EditName.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Btn_EditName.Location = New System.Drawing.Point(182, 50)
        Me.Btn_EditName.Name = "Btn_EditName"
        Me.Btn_EditName.Size = New System.Drawing.Size(151, 23)
        Me.Btn_EditName.TabIndex = 94
        Me.Btn_EditName.Text = "Edit a Results Report title"
        Me.Btn_EditName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Btn_EditName, "Edit the selected Report title")
        Me.Btn_EditName.UseVisualStyleBackColor = True
        '
        'Combo_Reports
        '
        Me.Combo_Reports.BackColor = System.Drawing.Color.Honeydew
        Me.Combo_Reports.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_Reports.DropDownWidth = 262
        Me.Combo_Reports.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Combo_Reports.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Combo_Reports.FormattingEnabled = True
        Me.Combo_Reports.ItemHeight = 13
        Me.Combo_Reports.Location = New System.Drawing.Point(11, 51)
        Me.Combo_Reports.MaxDropDownItems = 20
        Me.Combo_Reports.Name = "Combo_Reports"
        Me.Combo_Reports.Size = New System.Drawing.Size(314, 21)
        Me.Combo_Reports.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.Combo_Reports, "List of existing Results Report titles")
        '
        'Rad_RankPC
        '
        Me.Rad_RankPC.AutoSize = True
        Me.Rad_RankPC.BackColor = System.Drawing.Color.Transparent
        Me.Rad_RankPC.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Rad_RankPC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rad_RankPC.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Rad_RankPC.Location = New System.Drawing.Point(128, 16)
        Me.Rad_RankPC.Name = "Rad_RankPC"
        Me.Rad_RankPC.Size = New System.Drawing.Size(97, 43)
        Me.Rad_RankPC.TabIndex = 76
        Me.Rad_RankPC.TabStop = True
        Me.Rad_RankPC.Text = "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Percentage" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "scored per pil" &
    "ot"
        Me.ToolTip1.SetToolTip(Me.Rad_RankPC, "Ranking Order is set by the Pilots overall percentage scored")
        Me.Rad_RankPC.UseVisualStyleBackColor = False
        '
        'Rad_RankScores
        '
        Me.Rad_RankScores.AutoSize = True
        Me.Rad_RankScores.BackColor = System.Drawing.Color.Transparent
        Me.Rad_RankScores.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Rad_RankScores.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rad_RankScores.ForeColor = System.Drawing.Color.MediumBlue
        Me.Rad_RankScores.Location = New System.Drawing.Point(12, 16)
        Me.Rad_RankScores.Name = "Rad_RankScores"
        Me.Rad_RankScores.Size = New System.Drawing.Size(97, 43)
        Me.Rad_RankScores.TabIndex = 76
        Me.Rad_RankScores.TabStop = True
        Me.Rad_RankScores.Text = "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Total points" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "scored per pilot"
        Me.ToolTip1.SetToolTip(Me.Rad_RankScores, "Ranking Order is set by the Pilots totalised scores")
        Me.Rad_RankScores.UseVisualStyleBackColor = False
        '
        'Chk_AcReg
        '
        Me.Chk_AcReg.AutoSize = True
        Me.Chk_AcReg.BackColor = System.Drawing.Color.Transparent
        Me.Chk_AcReg.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Chk_AcReg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_AcReg.ForeColor = System.Drawing.Color.MediumBlue
        Me.Chk_AcReg.Location = New System.Drawing.Point(9, 149)
        Me.Chk_AcReg.Name = "Chk_AcReg"
        Me.Chk_AcReg.Size = New System.Drawing.Size(154, 17)
        Me.Chk_AcReg.TabIndex = 85
        Me.Chk_AcReg.Text = "Aeroplane registration mark"
        Me.ToolTip1.SetToolTip(Me.Chk_AcReg, "Display the aeroplane" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "registration in the Results")
        Me.Chk_AcReg.UseVisualStyleBackColor = False
        '
        'Chk_AcType
        '
        Me.Chk_AcType.AutoSize = True
        Me.Chk_AcType.BackColor = System.Drawing.Color.Transparent
        Me.Chk_AcType.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Chk_AcType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_AcType.ForeColor = System.Drawing.Color.MediumBlue
        Me.Chk_AcType.Location = New System.Drawing.Point(9, 131)
        Me.Chk_AcType.Name = "Chk_AcType"
        Me.Chk_AcType.Size = New System.Drawing.Size(163, 17)
        Me.Chk_AcType.TabIndex = 85
        Me.Chk_AcType.Text = "Aeroplane type or description"
        Me.ToolTip1.SetToolTip(Me.Chk_AcType, "Display the aeroplane" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "type in the" &
        " Results listing")
        Me.Chk_AcType.UseVisualStyleBackColor = False
        '
        'Chk_FlagIOC
        '
        Me.Chk_FlagIOC.AutoSize = True
        Me.Chk_FlagIOC.BackColor = System.Drawing.Color.Transparent
        Me.Chk_FlagIOC.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Chk_FlagIOC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_FlagIOC.ForeColor = System.Drawing.Color.MediumBlue
        Me.Chk_FlagIOC.Location = New System.Drawing.Point(9, 95)
        Me.Chk_FlagIOC.Name = "Chk_FlagIOC"
        Me.Chk_FlagIOC.Size = New System.Drawing.Size(146, 17)
        Me.Chk_FlagIOC.TabIndex = 85
        Me.Chk_FlagIOC.Text = "Teams and National flags"
        Me.ToolTip1.SetToolTip(Me.Chk_FlagIOC, "Add a Pilots Team and Flags" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "column t" &
        "o the Results table")
        Me.Chk_FlagIOC.UseVisualStyleBackColor = False
        '
        'Chk_FlightDirector
        '
        Me.Chk_FlightDirector.AutoSize = True
        Me.Chk_FlightDirector.BackColor = System.Drawing.Color.Transparent
        Me.Chk_FlightDirector.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Chk_FlightDirector.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_FlightDirector.ForeColor = System.Drawing.Color.MediumBlue
        Me.Chk_FlightDirector.Location = New System.Drawing.Point(9, 203)
        Me.Chk_FlightDirector.Name = "Chk_FlightDirector"
        Me.Chk_FlightDirector.Size = New System.Drawing.Size(127, 17)
        Me.Chk_FlightDirector.TabIndex = 85
        Me.Chk_FlightDirector.Text = "Flight Director's name"
        Me.ToolTip1.SetToolTip(Me.Chk_FlightDirector, "Show the Flight Director's name on" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the print/web Result" &
        "s output page")
        Me.Chk_FlightDirector.UseVisualStyleBackColor = False
        '
        'Chk_Jury
        '
        Me.Chk_Jury.AutoSize = True
        Me.Chk_Jury.BackColor = System.Drawing.Color.Transparent
        Me.Chk_Jury.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Chk_Jury.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_Jury.ForeColor = System.Drawing.Color.MediumBlue
        Me.Chk_Jury.Location = New System.Drawing.Point(9, 185)
        Me.Chk_Jury.Name = "Chk_Jury"
        Me.Chk_Jury.Size = New System.Drawing.Size(154, 17)
        Me.Chk_Jury.TabIndex = 85
        Me.Chk_Jury.Text = "Jury Panel members names"
        Me.ToolTip1.SetToolTip(Me.Chk_Jury, "Show the Jury Members names on" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "your print/w" &
        "eb Results page output")
        Me.Chk_Jury.UseVisualStyleBackColor = False
        '
        'Chk_Assistants
        '
        Me.Chk_Assistants.AutoSize = True
        Me.Chk_Assistants.BackColor = System.Drawing.Color.Transparent
        Me.Chk_Assistants.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Chk_Assistants.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_Assistants.ForeColor = System.Drawing.Color.MediumBlue
        Me.Chk_Assistants.Location = New System.Drawing.Point(9, 167)
        Me.Chk_Assistants.Name = "Chk_Assistants"
        Me.Chk_Assistants.Size = New System.Drawing.Size(165, 17)
        Me.Chk_Assistants.TabIndex = 85
        Me.Chk_Assistants.Text = "Judges and Assistants names"
        Me.ToolTip1.SetToolTip(Me.Chk_Assistants, "List all the Judges' Assistants names in" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the footer of th" &
        "e print/web Results Report.")
        Me.Chk_Assistants.UseVisualStyleBackColor = False
        '
        'Chk_Sponsor
        '
        Me.Chk_Sponsor.AutoSize = True
        Me.Chk_Sponsor.BackColor = System.Drawing.Color.Transparent
        Me.Chk_Sponsor.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Chk_Sponsor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_Sponsor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Chk_Sponsor.Location = New System.Drawing.Point(9, 328)
        Me.Chk_Sponsor.Name = "Chk_Sponsor"
        Me.Chk_Sponsor.Size = New System.Drawing.Size(121, 17)
        Me.Chk_Sponsor.TabIndex = 85
        Me.Chk_Sponsor.Text = "The Sponsors name"
        Me.ToolTip1.SetToolTip(Me.Chk_Sponsor, "Show the Sponsors details as a" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "sub-heading" &
        " on the Results page")
        Me.Chk_Sponsor.UseVisualStyleBackColor = False
        '
        'Chk_Trophy
        '
        Me.Chk_Trophy.AutoSize = True
        Me.Chk_Trophy.BackColor = System.Drawing.Color.Transparent
        Me.Chk_Trophy.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Chk_Trophy.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_Trophy.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Chk_Trophy.Location = New System.Drawing.Point(9, 310)
        Me.Chk_Trophy.Name = "Chk_Trophy"
        Me.Chk_Trophy.Size = New System.Drawing.Size(126, 17)
        Me.Chk_Trophy.TabIndex = 85
        Me.Chk_Trophy.Text = "The Main Trophy title"
        Me.ToolTip1.SetToolTip(Me.Chk_Trophy, "Show the main Trophy as a" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "sub-heading on " &
        "the Results page")
        Me.Chk_Trophy.UseVisualStyleBackColor = False
        '
        'Chk_Sex
        '
        Me.Chk_Sex.AutoSize = True
        Me.Chk_Sex.BackColor = System.Drawing.Color.Transparent
        Me.Chk_Sex.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Chk_Sex.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_Sex.ForeColor = System.Drawing.Color.MediumBlue
        Me.Chk_Sex.Location = New System.Drawing.Point(9, 113)
        Me.Chk_Sex.Name = "Chk_Sex"
        Me.Chk_Sex.Size = New System.Drawing.Size(149, 17)
        Me.Chk_Sex.TabIndex = 87
        Me.Chk_Sex.Text = "Pilot gender - show M or F"
        Me.ToolTip1.SetToolTip(Me.Chk_Sex, "Add a report column with" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "M or F to show th" &
        "e Pilots' sex")
        Me.Chk_Sex.UseVisualStyleBackColor = False
        '
        'Chk_OtherKeyStaff
        '
        Me.Chk_OtherKeyStaff.AutoSize = True
        Me.Chk_OtherKeyStaff.BackColor = System.Drawing.Color.Transparent
        Me.Chk_OtherKeyStaff.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Chk_OtherKeyStaff.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_OtherKeyStaff.ForeColor = System.Drawing.Color.MediumBlue
        Me.Chk_OtherKeyStaff.Location = New System.Drawing.Point(9, 221)
        Me.Chk_OtherKeyStaff.Name = "Chk_OtherKeyStaff"
        Me.Chk_OtherKeyStaff.Size = New System.Drawing.Size(159, 17)
        Me.Chk_OtherKeyStaff.TabIndex = 86
        Me.Chk_OtherKeyStaff.Text = "Other Key Staff at this event"
        Me.ToolTip1.SetToolTip(Me.Chk_OtherKeyStaff, "Include the names of all the key staff" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "in the" &
        " print/web footer of the Report")
        Me.Chk_OtherKeyStaff.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(36, 57)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(130, 26)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Unlink selected sequence" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "from this Res" &
    "ults Report"
        Me.ToolTip1.SetToolTip(Me.Label2, "Remove the selected sequence from the Report and" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "re-number the remaining colum" &
        "ns. Double-click does this too.")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(36, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(120, 26)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Link selected sequence" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "into this Resul" &
    "ts Report"
        Me.ToolTip1.SetToolTip(Me.Label1, "Add the selected sequence into the Report - the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "column number is shown. Double" &
        "-click does this too")
        '
        'Chk_PilotNumber
        '
        Me.Chk_PilotNumber.AutoSize = True
        Me.Chk_PilotNumber.BackColor = System.Drawing.Color.Transparent
        Me.Chk_PilotNumber.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Chk_PilotNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_PilotNumber.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Chk_PilotNumber.Location = New System.Drawing.Point(9, 364)
        Me.Chk_PilotNumber.Name = "Chk_PilotNumber"
        Me.Chk_PilotNumber.Size = New System.Drawing.Size(141, 17)
        Me.Chk_PilotNumber.TabIndex = 118
        Me.Chk_PilotNumber.Text = "The DRARATIA Pilot Number"
        Me.ToolTip1.SetToolTip(Me.Chk_PilotNumber, "Add a report column with the Pilots number" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Note that they" &
        " are NOT included in web reports")
        Me.Chk_PilotNumber.UseVisualStyleBackColor = False
        '
        'Chk_InclSeq
        '
        Me.Chk_InclSeq.AutoSize = True
        Me.Chk_InclSeq.BackColor = System.Drawing.Color.Transparent
        Me.Chk_InclSeq.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Chk_InclSeq.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_InclSeq.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Chk_InclSeq.Location = New System.Drawing.Point(184, 15)
        Me.Chk_InclSeq.Name = "Chk_InclSeq"
        Me.Chk_InclSeq.Size = New System.Drawing.Size(164, 43)
        Me.Chk_InclSeq.TabIndex = 117
        Me.Chk_InclSeq.Text = "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Include scores from selected" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "sequen" &
    "ce in the overall result"
        Me.ToolTip1.SetToolTip(Me.Chk_InclSeq, resources.GetString("Chk_InclSeq.ToolTip"))
        Me.Chk_InclSeq.UseVisualStyleBackColor = False
        '
        'Lab_SeqExcl
        '
        Me.Lab_SeqExcl.AutoSize = True
        Me.Lab_SeqExcl.BackColor = System.Drawing.Color.Transparent
        Me.Lab_SeqExcl.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_SeqExcl.ForeColor = System.Drawing.Color.DarkRed
        Me.Lab_SeqExcl.Location = New System.Drawing.Point(183, 59)
        Me.Lab_SeqExcl.Name = "Lab_SeqExcl"
        Me.Lab_SeqExcl.Size = New System.Drawing.Size(158, 24)
        Me.Lab_SeqExcl.TabIndex = 1
        Me.Lab_SeqExcl.Text = "If UN-checked this sequence will be" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "excluded from score " &
    "totals && rankings"
        Me.ToolTip1.SetToolTip(Me.Lab_SeqExcl, resources.GetString("Lab_SeqExcl.ToolTip"))
        '
        'Btn_UnlinkSeq
        '
        Me.Btn_UnlinkSeq.BackColor = System.Drawing.Color.Transparent
        Me.Btn_UnlinkSeq.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Btn_UnlinkSeq.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_UnlinkSeq.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_UnlinkSeq.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn_UnlinkSeq.Image = CType(resources.GetObject("Btn_UnlinkSeq.Image"), System.Drawing.Image)
        Me.Btn_UnlinkSeq.Location = New System.Drawing.Point(9, 58)
        Me.Btn_UnlinkSeq.Name = "Btn_UnlinkSeq"
        Me.Btn_UnlinkSeq.Size = New System.Drawing.Size(23, 23)
        Me.Btn_UnlinkSeq.TabIndex = 108
        Me.Btn_UnlinkSeq.Text = " "
        Me.ToolTip1.SetToolTip(Me.Btn_UnlinkSeq, "Unlink the selected sequence from the Report" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "and re-n" &
        "umber the remaining sequence columns")
        Me.Btn_UnlinkSeq.UseVisualStyleBackColor = False
        '
        'Btn_LinkSeq
        '
        Me.Btn_LinkSeq.BackColor = System.Drawing.Color.Transparent
        Me.Btn_LinkSeq.BackgroundImage = CType(resources.GetObject("Btn_LinkSeq.BackgroundImage"), System.Drawing.Image)
        Me.Btn_LinkSeq.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Btn_LinkSeq.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_LinkSeq.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_LinkSeq.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn_LinkSeq.Location = New System.Drawing.Point(8, 29)
        Me.Btn_LinkSeq.Name = "Btn_LinkSeq"
        Me.Btn_LinkSeq.Size = New System.Drawing.Size(23, 23)
        Me.Btn_LinkSeq.TabIndex = 109
        Me.Btn_LinkSeq.Text = " "
        Me.ToolTip1.SetToolTip(Me.Btn_LinkSeq, "Link the selected sequence into the Report - the column number is shown" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) &
        "You can also double-click the sequence to achieve exactly the same result")
        Me.Btn_LinkSeq.UseVisualStyleBackColor = False
        '
        'Chk_MemChap
        '
        Me.Chk_MemChap.AutoSize = True
        Me.Chk_MemChap.BackColor = System.Drawing.Color.Transparent
        Me.Chk_MemChap.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Chk_MemChap.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_MemChap.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Chk_MemChap.Location = New System.Drawing.Point(9, 346)
        Me.Chk_MemChap.Name = "Chk_MemChap"
        Me.Chk_MemChap.Size = New System.Drawing.Size(144, 17)
        Me.Chk_MemChap.TabIndex = 119
        Me.Chk_MemChap.Text = "Membership and Chapter"
        Me.ToolTip1.SetToolTip(Me.Chk_MemChap, "Include the Membership" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "number and Chapter det" &
        "ails" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(NOT shown in web reports)")
        Me.Chk_MemChap.UseVisualStyleBackColor = False
        '
        'Chk_ProvFinal
        '
        Me.Chk_ProvFinal.AutoSize = True
        Me.Chk_ProvFinal.BackColor = System.Drawing.Color.Transparent
        Me.Chk_ProvFinal.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Chk_ProvFinal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_ProvFinal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Chk_ProvFinal.Location = New System.Drawing.Point(17, 30)
        Me.Chk_ProvFinal.Name = "Chk_ProvFinal"
        Me.Chk_ProvFinal.Size = New System.Drawing.Size(300, 17)
        Me.Chk_ProvFinal.TabIndex = 539
        Me.Chk_ProvFinal.Text = "Add ""Provisional"" or ""Final"" per the sequence Lock status"
        Me.ToolTip1.SetToolTip(Me.Chk_ProvFinal, "When checked the suffix ""Provisional"" or ""Final""" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "is auto" &
        "matically added to the report title of all" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "sequences to match the sequen" &
        "ce lock status")
        Me.Chk_ProvFinal.UseVisualStyleBackColor = False
        '
        'Lab_MedalsInfo
        '
        Me.Lab_MedalsInfo.AutoSize = True
        Me.Lab_MedalsInfo.ForeColor = System.Drawing.Color.MediumBlue
        Me.Lab_MedalsInfo.Location = New System.Drawing.Point(9, 243)
        Me.Lab_MedalsInfo.Name = "Lab_MedalsInfo"
        Me.Lab_MedalsInfo.Size = New System.Drawing.Size(61, 13)
        Me.Lab_MedalsInfo.TabIndex = 557
        Me.Lab_MedalsInfo.Text = "Medals info"
        Me.ToolTip1.SetToolTip(Me.Lab_MedalsInfo, "These medals are for consolidated" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "multi-sequenc" &
        "e Report pages")
        '
        'Pbox_Bronze
        '
        Me.Pbox_Bronze.BackColor = System.Drawing.Color.Transparent
        Me.Pbox_Bronze.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Pbox_Bronze.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Pbox_Bronze.ErrorImage = Nothing
        Me.Pbox_Bronze.InitialImage = Nothing
        Me.Pbox_Bronze.Location = New System.Drawing.Point(53, 260)
        Me.Pbox_Bronze.Name = "Pbox_Bronze"
        Me.Pbox_Bronze.Size = New System.Drawing.Size(15, 15)
        Me.Pbox_Bronze.TabIndex = 545
        Me.Pbox_Bronze.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Pbox_Bronze, "Click a medal to revise the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Gold, Silver or Bronze awards")
        '
        'Pbox_Gold
        '
        Me.Pbox_Gold.BackColor = System.Drawing.Color.Transparent
        Me.Pbox_Gold.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Pbox_Gold.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Pbox_Gold.ErrorImage = Nothing
        Me.Pbox_Gold.InitialImage = Nothing
        Me.Pbox_Gold.Location = New System.Drawing.Point(17, 260)
        Me.Pbox_Gold.Name = "Pbox_Gold"
        Me.Pbox_Gold.Size = New System.Drawing.Size(15, 15)
        Me.Pbox_Gold.TabIndex = 545
        Me.Pbox_Gold.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Pbox_Gold, "Click a medal to revise the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Gold, Silver or Bronze awards")
        '
        'Pbox_Silver
        '
        Me.Pbox_Silver.BackColor = System.Drawing.Color.Transparent
        Me.Pbox_Silver.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Pbox_Silver.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Pbox_Silver.ErrorImage = Nothing
        Me.Pbox_Silver.InitialImage = Nothing
        Me.Pbox_Silver.Location = New System.Drawing.Point(35, 260)
        Me.Pbox_Silver.Name = "Pbox_Silver"
        Me.Pbox_Silver.Size = New System.Drawing.Size(15, 15)
        Me.Pbox_Silver.TabIndex = 545
        Me.Pbox_Silver.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Pbox_Silver, "Click a medal to revise the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Gold, Silver or Bronze awards")
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(79, 261)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(96, 12)
        Me.Label9.TabIndex = 554
        Me.Label9.Text = "Click medals to revise"
        Me.ToolTip1.SetToolTip(Me.Label9, "Click a medal to turn" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the award On of Off")
        '
        'Chk_AllSeqK
        '
        Me.Chk_AllSeqK.AutoSize = True
        Me.Chk_AllSeqK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Chk_AllSeqK.Location = New System.Drawing.Point(538, 15)
        Me.Chk_AllSeqK.Name = "Chk_AllSeqK"
        Me.Chk_AllSeqK.Size = New System.Drawing.Size(200, 43)
        Me.Chk_AllSeqK.TabIndex = 554
        Me.Chk_AllSeqK.Text = "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Use K-max for ALL linked sequences" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "when percentage scoring is set"
        Me.ToolTip1.SetToolTip(Me.Chk_AllSeqK, resources.GetString("Chk_AllSeqK.ToolTip"))
        Me.Chk_AllSeqK.UseVisualStyleBackColor = True
        '
        'Chk_BestX
        '
        Me.Chk_BestX.AutoSize = True
        Me.Chk_BestX.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Chk_BestX.Location = New System.Drawing.Point(9, 382)
        Me.Chk_BestX.Name = "Chk_BestX"
        Me.Chk_BestX.Size = New System.Drawing.Size(173, 17)
        Me.Chk_BestX.TabIndex = 560
        Me.Chk_BestX.Text = "Best X sequences (set in code)"
        Me.ToolTip1.SetToolTip(Me.Chk_BestX, "Include ONLY the best X from Y" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "sequence score" &
        "s in the report")
        Me.Chk_BestX.UseVisualStyleBackColor = False
        '
        'Pbx_MfArrow
        '
        Me.Pbx_MfArrow.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Pbx_MfArrow.ErrorImage = Nothing
        Me.Pbx_MfArrow.Image = CType(resources.GetObject("Pbx_MfArrow.Image"), System.Drawing.Image)
        Me.Pbx_MfArrow.InitialImage = Nothing
        Me.Pbx_MfArrow.Location = New System.Drawing.Point(185, 7)
        Me.Pbx_MfArrow.Name = "Pbx_MfArrow"
        Me.Pbx_MfArrow.Size = New System.Drawing.Size(16, 16)
        Me.Pbx_MfArrow.TabIndex = 560
        Me.Pbx_MfArrow.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Pbx_MfArrow, "Click to apply this setting")
        '
        'Pbx_BestxArrow
        '
        Me.Pbx_BestxArrow.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Pbx_BestxArrow.ErrorImage = Nothing
        Me.Pbx_BestxArrow.Image = CType(resources.GetObject("Pbx_BestxArrow.Image"), System.Drawing.Image)
        Me.Pbx_BestxArrow.InitialImage = Nothing
        Me.Pbx_BestxArrow.Location = New System.Drawing.Point(207, 114)
        Me.Pbx_BestxArrow.Name = "Pbx_BestxArrow"
        Me.Pbx_BestxArrow.Size = New System.Drawing.Size(16, 16)
        Me.Pbx_BestxArrow.TabIndex = 560
        Me.Pbx_BestxArrow.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Pbx_BestxArrow, "Click to apply this setting")
        '
        'Pbx_JnrRkyArrow
        '
        Me.Pbx_JnrRkyArrow.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Pbx_JnrRkyArrow.ErrorImage = Nothing
        Me.Pbx_JnrRkyArrow.Image = CType(resources.GetObject("Pbx_JnrRkyArrow.Image"), System.Drawing.Image)
        Me.Pbx_JnrRkyArrow.InitialImage = Nothing
        Me.Pbx_JnrRkyArrow.Location = New System.Drawing.Point(183, 7)
        Me.Pbx_JnrRkyArrow.Name = "Pbx_JnrRkyArrow"
        Me.Pbx_JnrRkyArrow.Size = New System.Drawing.Size(16, 16)
        Me.Pbx_JnrRkyArrow.TabIndex = 560
        Me.Pbx_JnrRkyArrow.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Pbx_JnrRkyArrow, "Click to apply this setting")
        '
        'Btn_MFExit
        '
        Me.Btn_MFExit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_MFExit.ForeColor = System.Drawing.Color.DarkRed
        Me.Btn_MFExit.Location = New System.Drawing.Point(158, 133)
        Me.Btn_MFExit.Name = "Btn_MFExit"
        Me.Btn_MFExit.Size = New System.Drawing.Size(37, 21)
        Me.Btn_MFExit.TabIndex = 585
        Me.Btn_MFExit.Text = "Exit"
        Me.ToolTip1.SetToolTip(Me.Btn_MFExit, "Click to close this panel, no change")
        Me.Btn_MFExit.UseVisualStyleBackColor = True
        '
        'Btn_MFgo
        '
        Me.Btn_MFgo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_MFgo.ForeColor = System.Drawing.Color.MediumBlue
        Me.Btn_MFgo.Location = New System.Drawing.Point(117, 133)
        Me.Btn_MFgo.Name = "Btn_MFgo"
        Me.Btn_MFgo.Size = New System.Drawing.Size(37, 21)
        Me.Btn_MFgo.TabIndex = 585
        Me.Btn_MFgo.Text = "Yes"
        Me.ToolTip1.SetToolTip(Me.Btn_MFgo, "Click to apply this setting")
        Me.Btn_MFgo.UseVisualStyleBackColor = True
        '
        'Btn_Discard
        '
        Me.Btn_Discard.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_Discard.ForeColor = System.Drawing.Color.DarkRed
        Me.Btn_Discard.Location = New System.Drawing.Point(134, 111)
        Me.Btn_Discard.Name = "Btn_Discard"
        Me.Btn_Discard.Size = New System.Drawing.Size(63, 21)
        Me.Btn_Discard.TabIndex = 585
        Me.Btn_Discard.Text = "Not used"
        Me.ToolTip1.SetToolTip(Me.Btn_Discard, "Click to close this panel" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "with the feature Unu" &
        "sed")
        Me.Btn_Discard.UseVisualStyleBackColor = True
        '
        'Btn_BestXgo
        '
        Me.Btn_BestXgo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_BestXgo.ForeColor = System.Drawing.Color.MediumBlue
        Me.Btn_BestXgo.Location = New System.Drawing.Point(93, 111)
        Me.Btn_BestXgo.Name = "Btn_BestXgo"
        Me.Btn_BestXgo.Size = New System.Drawing.Size(37, 21)
        Me.Btn_BestXgo.TabIndex = 585
        Me.Btn_BestXgo.Text = "Yes"
        Me.ToolTip1.SetToolTip(Me.Btn_BestXgo, "Click to apply this setting")
        Me.Btn_BestXgo.UseVisualStyleBackColor = True
        '
        'Btn_JuniorRookieExit
        '
        Me.Btn_JuniorRookieExit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_JuniorRookieExit.ForeColor = System.Drawing.Color.DarkRed
        Me.Btn_JuniorRookieExit.Location = New System.Drawing.Point(152, 167)
        Me.Btn_JuniorRookieExit.Name = "Btn_JuniorRookieExit"
        Me.Btn_JuniorRookieExit.Size = New System.Drawing.Size(37, 21)
        Me.Btn_JuniorRookieExit.TabIndex = 585
        Me.Btn_JuniorRookieExit.Text = "Exit"
        Me.ToolTip1.SetToolTip(Me.Btn_JuniorRookieExit, "Click to close this panel, no change")
        Me.Btn_JuniorRookieExit.UseVisualStyleBackColor = True
        '
        'Btn_JuniorRookieGo
        '
        Me.Btn_JuniorRookieGo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_JuniorRookieGo.ForeColor = System.Drawing.Color.MediumBlue
        Me.Btn_JuniorRookieGo.Location = New System.Drawing.Point(111, 167)
        Me.Btn_JuniorRookieGo.Name = "Btn_JuniorRookieGo"
        Me.Btn_JuniorRookieGo.Size = New System.Drawing.Size(37, 21)
        Me.Btn_JuniorRookieGo.TabIndex = 585
        Me.Btn_JuniorRookieGo.Text = "Yes"
        Me.ToolTip1.SetToolTip(Me.Btn_JuniorRookieGo, "Click to apply this setting")
        Me.Btn_JuniorRookieGo.UseVisualStyleBackColor = True
        '
        'Rad_RepSortAlph
        '
        Me.Rad_RepSortAlph.AutoSize = True
        Me.Rad_RepSortAlph.BackColor = System.Drawing.Color.Transparent
        Me.Rad_RepSortAlph.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Rad_RepSortAlph.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rad_RepSortAlph.ForeColor = System.Drawing.Color.MediumBlue
        Me.Rad_RepSortAlph.Location = New System.Drawing.Point(270, 30)
        Me.Rad_RepSortAlph.Name = "Rad_RepSortAlph"
        Me.Rad_RepSortAlph.Size = New System.Drawing.Size(40, 16)
        Me.Rad_RepSortAlph.TabIndex = 116
        Me.Rad_RepSortAlph.TabStop = True
        Me.Rad_RepSortAlph.Text = "Title"
        Me.Rad_RepSortAlph.UseVisualStyleBackColor = False
        '
        'Rad_RepSortNum
        '
        Me.Rad_RepSortNum.AutoSize = True
        Me.Rad_RepSortNum.BackColor = System.Drawing.Color.Transparent
        Me.Rad_RepSortNum.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Rad_RepSortNum.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rad_RepSortNum.ForeColor = System.Drawing.Color.MediumBlue
        Me.Rad_RepSortNum.Location = New System.Drawing.Point(209, 30)
        Me.Rad_RepSortNum.Name = "Rad_RepSortNum"
        Me.Rad_RepSortNum.Size = New System.Drawing.Size(56, 16)
        Me.Rad_RepSortNum.TabIndex = 116
        Me.Rad_RepSortNum.TabStop = True
        Me.Rad_RepSortNum.Text = "Number"
        Me.Rad_RepSortNum.UseVisualStyleBackColor = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label7.Location = New System.Drawing.Point(130, 32)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(72, 12)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "Sort Reports by:"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Transparent
        Me.Panel6.Location = New System.Drawing.Point(362, 27)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(1, 58)
        Me.Panel6.TabIndex = 116
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Transparent
        Me.Panel4.Location = New System.Drawing.Point(178, 27)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1, 58)
        Me.Panel4.TabIndex = 116
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.DarkRed
        Me.Label8.Location = New System.Drawing.Point(365, 59)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(146, 24)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "Useful for multi-level sequences" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Puts all scores i" &
    "n the same column"
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.BackColor = System.Drawing.Color.Honeydew
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStrip_Preview, Me.ToolStrip_Print, Me.ToolStrip_PrintDialog, Me.ToolStripSeparator1, Me.ToolStrip_AddNewReport, Me.ToolStrip_EditTitle, Me.ToolStrip_SequenceLocking, Me.ToolStripSeparator2, Me.ToolStrip_SaveStay, Me.ToolStrip_SaveExit, Me.ToolStrip_DiscardExit, Me.ToolStripSeparator7, Me.ToolStrip_LogoPrinting, Me.Toolstrip_Margins, Me.ToolStrip_UserOptions, Me.ToolStripSeparator4, Me.ToolStrip_HelpSystem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.ShowImageMargin = False
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(228, 314)
        '
        'ToolStrip_Preview
        '
        Me.ToolStrip_Preview.Name = "ToolStrip_Preview"
        Me.ToolStrip_Preview.Size = New System.Drawing.Size(227, 22)
        Me.ToolStrip_Preview.Text = "Preview                                  Ctrl + W"
        '
        'ToolStrip_Print
        '
        Me.ToolStrip_Print.Name = "ToolStrip_Print"
        Me.ToolStrip_Print.Size = New System.Drawing.Size(227, 22)
        Me.ToolStrip_Print.Text = "Print                                        Ctrl + P"
        '
        'ToolStrip_PrintDialog
        '
        Me.ToolStrip_PrintDialog.Name = "ToolStrip_PrintDialog"
        Me.ToolStrip_PrintDialog.Size = New System.Drawing.Size(227, 22)
        Me.ToolStrip_PrintDialog.Text = "Print dialog                              Ctrl + D"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(224, 6)
        '
        'ToolStrip_AddNewReport
        '
        Me.ToolStrip_AddNewReport.Name = "ToolStrip_AddNewReport"
        Me.ToolStrip_AddNewReport.Size = New System.Drawing.Size(227, 22)
        Me.ToolStrip_AddNewReport.Text = "Start a new Report"
        '
        'ToolStrip_EditTitle
        '
        Me.ToolStrip_EditTitle.Name = "ToolStrip_EditTitle"
        Me.ToolStrip_EditTitle.Size = New System.Drawing.Size(227, 22)
        Me.ToolStrip_EditTitle.Text = "Edit title of a Report"
        '
        'ToolStrip_SequenceLocking
        '
        Me.ToolStrip_SequenceLocking.Image = CType(resources.GetObject("ToolStrip_SequenceLocking.Image"), System.Drawing.Image)
        Me.ToolStrip_SequenceLocking.Name = "ToolStrip_SequenceLocking"
        Me.ToolStrip_SequenceLocking.Size = New System.Drawing.Size(227, 22)
        Me.ToolStrip_SequenceLocking.Text = "Lock or Unlock Sequences"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(224, 6)
        '
        'ToolStrip_SaveStay
        '
        Me.ToolStrip_SaveStay.Name = "ToolStrip_SaveStay"
        Me.ToolStrip_SaveStay.Size = New System.Drawing.Size(227, 22)
        Me.ToolStrip_SaveStay.Text = "Save changes and Stay"
        '
        'ToolStrip_SaveExit
        '
        Me.ToolStrip_SaveExit.Name = "ToolStrip_SaveExit"
        Me.ToolStrip_SaveExit.Size = New System.Drawing.Size(227, 22)
        Me.ToolStrip_SaveExit.Text = "Save changes and Exit"
        '
        'ToolStrip_DiscardExit
        '
        Me.ToolStrip_DiscardExit.Name = "ToolStrip_DiscardExit"
        Me.ToolStrip_DiscardExit.Size = New System.Drawing.Size(227, 22)
        Me.ToolStrip_DiscardExit.Text = "Discard changes and Exit"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(224, 6)
        '
        'ToolStrip_LogoPrinting
        '
        Me.ToolStrip_LogoPrinting.Name = "ToolStrip_LogoPrinting"
        Me.ToolStrip_LogoPrinting.Size = New System.Drawing.Size(227, 22)
        Me.ToolStrip_LogoPrinting.Text = "Logo control"
        '
        'Toolstrip_Margins
        '
        Me.Toolstrip_Margins.Name = "Toolstrip_Margins"
        Me.Toolstrip_Margins.Size = New System.Drawing.Size(227, 22)
        Me.Toolstrip_Margins.Text = "Print page size and margins"
        '
        'ToolStrip_UserOptions
        '
        Me.ToolStrip_UserOptions.Name = "ToolStrip_UserOptions"
        Me.ToolStrip_UserOptions.Size = New System.Drawing.Size(227, 22)
        Me.ToolStrip_UserOptions.Text = "Contest settings and defaults"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(224, 6)
        '
        'ToolStrip_HelpSystem
        '
        Me.ToolStrip_HelpSystem.Name = "ToolStrip_HelpSystem"
        Me.ToolStrip_HelpSystem.Size = New System.Drawing.Size(227, 22)
        Me.ToolStrip_HelpSystem.Text = "Instructions for this form"
        '
        'OutputMenu
        '
        Me.OutputMenu.AutoSize = False
        Me.OutputMenu.BackColor = System.Drawing.Color.Honeydew
        Me.OutputMenu.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OutputMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Output_Preview, Me.Output_Print})
        Me.OutputMenu.Name = "CtxMenuOutput"
        Me.OutputMenu.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.OutputMenu.ShowImageMargin = False
        Me.OutputMenu.Size = New System.Drawing.Size(92, 48)
        '
        'Output_Preview
        '
        Me.Output_Preview.Name = "Output_Preview"
        Me.Output_Preview.Size = New System.Drawing.Size(87, 22)
        Me.Output_Preview.Text = "Preview"
        '
        'Output_Print
        '
        Me.Output_Print.Name = "Output_Print"
        Me.Output_Print.Size = New System.Drawing.Size(87, 22)
        Me.Output_Print.Text = "Print"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.MenuStrip1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UtilitiesToolStripMenuItem, Me.SortingToolStripMenuItem, Me.OutputToolStripMenuItem, Me.Menu_Info})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(979, 24)
        Me.MenuStrip1.TabIndex = 536
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'UtilitiesToolStripMenuItem
        '
        Me.UtilitiesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_NewReport, Me.Menu_EditTitle, Me.ToolStripSeparator5, Me.Menu_TitleEdit, Me.Menu_SeqLock, Me.Menu_Defaults})
        Me.UtilitiesToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UtilitiesToolStripMenuItem.Image = My.Resources.Resources.menu_toolbox1
        Me.UtilitiesToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.UtilitiesToolStripMenuItem.Name = "UtilitiesToolStripMenuItem"
        Me.UtilitiesToolStripMenuItem.Size = New System.Drawing.Size(72, 20)
        Me.UtilitiesToolStripMenuItem.Text = "Toolbox"
        '
        'Menu_NewReport
        '
        Me.Menu_NewReport.Image = CType(resources.GetObject("Menu_NewReport.Image"), System.Drawing.Image)
        Me.Menu_NewReport.Name = "Menu_NewReport"
        Me.Menu_NewReport.Size = New System.Drawing.Size(260, 22)
        Me.Menu_NewReport.Text = "Start a new Report"
        '
        'Menu_EditTitle
        '
        Me.Menu_EditTitle.Image = CType(resources.GetObject("Menu_EditTitle.Image"), System.Drawing.Image)
        Me.Menu_EditTitle.Name = "Menu_EditTitle"
        Me.Menu_EditTitle.Size = New System.Drawing.Size(260, 22)
        Me.Menu_EditTitle.Text = "Edit the title of the current Report"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(257, 6)
        '
        'Menu_TitleEdit
        '
        Me.Menu_TitleEdit.Image = CType(resources.GetObject("Menu_TitleEdit.Image"), System.Drawing.Image)
        Me.Menu_TitleEdit.Name = "Menu_TitleEdit"
        Me.Menu_TitleEdit.Size = New System.Drawing.Size(260, 22)
        Me.Menu_TitleEdit.Text = "Output title editing (set in code)"
        '
        'Menu_SeqLock
        '
        Me.Menu_SeqLock.Image = CType(resources.GetObject("Menu_SeqLock.Image"), System.Drawing.Image)
        Me.Menu_SeqLock.Name = "Menu_SeqLock"
        Me.Menu_SeqLock.Size = New System.Drawing.Size(260, 22)
        Me.Menu_SeqLock.Text = "Lock or Unlock Sequences"
        '
        'Menu_Defaults
        '
        Me.Menu_Defaults.Image = CType(resources.GetObject("Menu_Defaults.Image"), System.Drawing.Image)
        Me.Menu_Defaults.Name = "Menu_Defaults"
        Me.Menu_Defaults.Size = New System.Drawing.Size(260, 22)
        Me.Menu_Defaults.Text = "Settings and Defaults in this Contest file"
        '
        'SortingToolStripMenuItem
        '
        Me.SortingToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_SortSeqNo, Me.Menu_SortLevel, Me.Menu_SortTitle, Me.Menu_SortHeader, Me.Menu_SortCalcMethod, Me.Menu_SortColOrder, Me.Menu_SortIncluded})
        Me.SortingToolStripMenuItem.Image = CType(resources.GetObject("SortingToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SortingToolStripMenuItem.Name = "SortingToolStripMenuItem"
        Me.SortingToolStripMenuItem.Size = New System.Drawing.Size(94, 20)
        Me.SortingToolStripMenuItem.Text = "Sorting by ..."
        '
        'Menu_SortSeqNo
        '
        Me.Menu_SortSeqNo.Name = "Menu_SortSeqNo"
        Me.Menu_SortSeqNo.Size = New System.Drawing.Size(164, 22)
        Me.Menu_SortSeqNo.Text = "Sequence number"
        '
        'Menu_SortLevel
        '
        Me.Menu_SortLevel.Name = "Menu_SortLevel"
        Me.Menu_SortLevel.Size = New System.Drawing.Size(164, 22)
        Me.Menu_SortLevel.Text = "Level or category"
        '
        'Menu_SortTitle
        '
        Me.Menu_SortTitle.Name = "Menu_SortTitle"
        Me.Menu_SortTitle.Size = New System.Drawing.Size(164, 22)
        Me.Menu_SortTitle.Text = "Sequence title"
        '
        'Menu_SortHeader
        '
        Me.Menu_SortHeader.Name = "Menu_SortHeader"
        Me.Menu_SortHeader.Size = New System.Drawing.Size(164, 22)
        Me.Menu_SortHeader.Text = "Column header"
        '
        'Menu_SortCalcMethod
        '
        Me.Menu_SortCalcMethod.Name = "Menu_SortCalcMethod"
        Me.Menu_SortCalcMethod.Size = New System.Drawing.Size(164, 22)
        Me.Menu_SortCalcMethod.Text = "Calculation method"
        '
        'Menu_SortColOrder
        '
        Me.Menu_SortColOrder.Name = "Menu_SortColOrder"
        Me.Menu_SortColOrder.Size = New System.Drawing.Size(164, 22)
        Me.Menu_SortColOrder.Text = "Order in the Report"
        '
        'Menu_SortIncluded
        '
        Me.Menu_SortIncluded.Name = "Menu_SortIncluded"
        Me.Menu_SortIncluded.Size = New System.Drawing.Size(164, 22)
        Me.Menu_SortIncluded.Text = "Included or not"
        '
        'OutputToolStripMenuItem
        '
        Me.OutputToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_Preview, Me.Menu_Print, Me.Menu_PrintDialog, Me.ToolStripSeparator6, Me.Menu_Logo, Me.Menu_Margins})
        Me.OutputToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OutputToolStripMenuItem.Image = My.Resources.Resources.menu_output2
        Me.OutputToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.OutputToolStripMenuItem.Name = "OutputToolStripMenuItem"
        Me.OutputToolStripMenuItem.Size = New System.Drawing.Size(62, 20)
        Me.OutputToolStripMenuItem.Text = "Output"
        '
        'Menu_Preview
        '
        Me.Menu_Preview.Image = CType(resources.GetObject("Menu_Preview.Image"), System.Drawing.Image)
        Me.Menu_Preview.Name = "Menu_Preview"
        Me.Menu_Preview.Size = New System.Drawing.Size(203, 22)
        Me.Menu_Preview.Text = "Preview                 Ctrl + W"
        '
        'Menu_Print
        '
        Me.Menu_Print.Image = CType(resources.GetObject("Menu_Print.Image"), System.Drawing.Image)
        Me.Menu_Print.Name = "Menu_Print"
        Me.Menu_Print.Size = New System.Drawing.Size(203, 22)
        Me.Menu_Print.Text = "Print                       Ctrl + P"
        '
        'Menu_PrintDialog
        '
        Me.Menu_PrintDialog.Image = CType(resources.GetObject("Menu_PrintDialog.Image"), System.Drawing.Image)
        Me.Menu_PrintDialog.Name = "Menu_PrintDialog"
        Me.Menu_PrintDialog.Size = New System.Drawing.Size(203, 22)
        Me.Menu_PrintDialog.Text = "Print dialog             Ctrl + D"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(200, 6)
        '
        'Menu_Logo
        '
        Me.Menu_Logo.Image = CType(resources.GetObject("Menu_Logo.Image"), System.Drawing.Image)
        Me.Menu_Logo.Name = "Menu_Logo"
        Me.Menu_Logo.Size = New System.Drawing.Size(203, 22)
        Me.Menu_Logo.Text = "Logo control"
        '
        'Menu_Margins
        '
        Me.Menu_Margins.Image = CType(resources.GetObject("Menu_Margins.Image"), System.Drawing.Image)
        Me.Menu_Margins.Name = "Menu_Margins"
        Me.Menu_Margins.Size = New System.Drawing.Size(203, 22)
        Me.Menu_Margins.Text = "Print page size and margins"
        '
        'Menu_Info
        '
        Me.Menu_Info.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Menu_Info.Image = My.Resources.Resources.menu_help1
        Me.Menu_Info.Name = "Menu_Info"
        Me.Menu_Info.Size = New System.Drawing.Size(57, 20)
        Me.Menu_Info.Text = "Help"
        '
        'LstV_Seq
        '
        Me.LstV_Seq.BackColor = System.Drawing.Color.Ivory
        Me.LstV_Seq.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Level, Me.SeqName, Me.Col_Hdr, Me.CalcStyle, Me.SeqSelRank, Me.Include, Me.SequenceNo})
        Me.LstV_Seq.FullRowSelect = True
        Me.LstV_Seq.GridLines = True
        Me.LstV_Seq.HideSelection = False
        Me.LstV_Seq.Location = New System.Drawing.Point(9, 221)
        Me.LstV_Seq.MultiSelect = False
        Me.LstV_Seq.Name = "LstV_Seq"
        Me.LstV_Seq.Size = New System.Drawing.Size(745, 313)
        Me.LstV_Seq.TabIndex = 538
        Me.LstV_Seq.UseCompatibleStateImageBehavior = False
        Me.LstV_Seq.View = System.Windows.Forms.View.Details
        '
        'Level
        '
        Me.Level.DisplayIndex = 1
        Me.Level.Text = "Level"
        Me.Level.Width = 54
        '
        'SeqName
        '
        Me.SeqName.DisplayIndex = 2
        Me.SeqName.Text = "Sequence title"
        Me.SeqName.Width = 183
        '
        'Col_Hdr
        '
        Me.Col_Hdr.DisplayIndex = 3
        Me.Col_Hdr.Text = "Header"
        Me.Col_Hdr.Width = 63
        '
        'CalcStyle
        '
        Me.CalcStyle.DisplayIndex = 4
        Me.CalcStyle.Text = "Sequence results calculation method"
        Me.CalcStyle.Width = 266
        '
        'SeqSelRank
        '
        Me.SeqSelRank.DisplayIndex = 5
        Me.SeqSelRank.Text = "Order"
        Me.SeqSelRank.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.SeqSelRank.Width = 54
        '
        'Include
        '
        Me.Include.DisplayIndex = 6
        Me.Include.Text = "Incl"
        Me.Include.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Include.Width = 44
        '
        'SequenceNo
        '
        Me.SequenceNo.DisplayIndex = 0
        Me.SequenceNo.Text = "Seq №"
        Me.SequenceNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(168, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(223, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(92, 12)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Web report filename :"
        '
        'Pan_Footer
        '
        Me.Pan_Footer.Controls.Add(Me.Btn_CloseForm)
        Me.Pan_Footer.Controls.Add(Me.Pan_EdgeDown)
        Me.Pan_Footer.Controls.Add(Me.Btn_Output)
        Me.Pan_Footer.Controls.Add(Me.Lab_WebRef)
        Me.Pan_Footer.Controls.Add(Me.Label5)
        Me.Pan_Footer.Location = New System.Drawing.Point(7, 537)
        Me.Pan_Footer.Name = "Pan_Footer"
        Me.Pan_Footer.Size = New System.Drawing.Size(967, 36)
        Me.Pan_Footer.TabIndex = 542
        '
        'Btn_CloseForm
        '
        Me.Btn_CloseForm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn_CloseForm.Image = CType(resources.GetObject("Btn_CloseForm.Image"), System.Drawing.Image)
        Me.Btn_CloseForm.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_CloseForm.Location = New System.Drawing.Point(2, 2)
        Me.Btn_CloseForm.Name = "Btn_CloseForm"
        Me.Btn_CloseForm.Size = New System.Drawing.Size(119, 23)
        Me.Btn_CloseForm.TabIndex = 582
        Me.Btn_CloseForm.Text = "Save • Stay / Exit"
        Me.Btn_CloseForm.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Btn_CloseForm.UseVisualStyleBackColor = True
        '
        'Pan_EdgeDown
        '
        Me.Pan_EdgeDown.Controls.Add(Me.PictureBox1)
        Me.Pan_EdgeDown.Controls.Add(Me.Label11)
        Me.Pan_EdgeDown.Controls.Add(Me.Lab_HeightExt)
        Me.Pan_EdgeDown.Location = New System.Drawing.Point(800, 16)
        Me.Pan_EdgeDown.Name = "Pan_EdgeDown"
        Me.Pan_EdgeDown.Size = New System.Drawing.Size(160, 20)
        Me.Pan_EdgeDown.TabIndex = 577
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.InitialImage = Nothing
        Me.PictureBox1.Location = New System.Drawing.Point(50, 5)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(11, 13)
        Me.PictureBox1.TabIndex = 577
        Me.PictureBox1.TabStop = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(176, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(3, 4)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(47, 12)
        Me.Label11.TabIndex = 575
        Me.Label11.Text = "Grab edge"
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
        Me.Lab_HeightExt.Size = New System.Drawing.Size(96, 12)
        Me.Lab_HeightExt.TabIndex = 575
        Me.Lab_HeightExt.Text = "to change Form height"
        '
        'Btn_Output
        '
        Me.Btn_Output.ForeColor = System.Drawing.Color.DarkBlue
        Me.Btn_Output.Image = CType(resources.GetObject("Btn_Output.Image"), System.Drawing.Image)
        Me.Btn_Output.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_Output.Location = New System.Drawing.Point(126, 2)
        Me.Btn_Output.Name = "Btn_Output"
        Me.Btn_Output.Size = New System.Drawing.Size(91, 23)
        Me.Btn_Output.TabIndex = 576
        Me.Btn_Output.Text = "     Output ..."
        Me.Btn_Output.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_Output.UseVisualStyleBackColor = True
        '
        'Lab_WebRef
        '
        Me.Lab_WebRef.BackColor = System.Drawing.Color.Transparent
        Me.Lab_WebRef.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lab_WebRef.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_WebRef.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_WebRef.Location = New System.Drawing.Point(314, 7)
        Me.Lab_WebRef.Name = "Lab_WebRef"
        Me.Lab_WebRef.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lab_WebRef.Size = New System.Drawing.Size(478, 18)
        Me.Lab_WebRef.TabIndex = 1
        Me.Lab_WebRef.Text = "(set by code)"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Label12)
        Me.Panel3.Controls.Add(Me.HdrStrip_1)
        Me.Panel3.Controls.Add(Me.Rad_RepSortAlph)
        Me.Panel3.Controls.Add(Me.Combo_Reports)
        Me.Panel3.Controls.Add(Me.Rad_RepSortNum)
        Me.Panel3.Controls.Add(Me.Label7)
        Me.Panel3.Location = New System.Drawing.Point(9, 34)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(338, 84)
        Me.Panel3.TabIndex = 543
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(13, 31)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(85, 13)
        Me.Label12.TabIndex = 554
        Me.Label12.Text = "Results Reports:"
        '
        'HdrStrip_1
        '
        Me.HdrStrip_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HdrStrip_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HdrStrip_1.ForeColor = System.Drawing.Color.White
        Me.HdrStrip_1.Location = New System.Drawing.Point(0, 0)
        Me.HdrStrip_1.Name = "HdrStrip_1"
        Me.HdrStrip_1.Size = New System.Drawing.Size(351, 23)
        Me.HdrStrip_1.TabIndex = 553
        Me.HdrStrip_1.Text = "    Existing Results Reports"
        Me.HdrStrip_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.PictureBox2)
        Me.Panel5.Controls.Add(Me.Chk_ProvFinal)
        Me.Panel5.Controls.Add(Me.HdrStrip_2)
        Me.Panel5.Controls.Add(Me.Btn_AddNew)
        Me.Panel5.Controls.Add(Me.Btn_EditName)
        Me.Panel5.Location = New System.Drawing.Point(353, 34)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(360, 84)
        Me.Panel5.TabIndex = 543
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(315, 29)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox2.TabIndex = 554
        Me.PictureBox2.TabStop = False
        '
        'HdrStrip_2
        '
        Me.HdrStrip_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HdrStrip_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HdrStrip_2.ForeColor = System.Drawing.Color.White
        Me.HdrStrip_2.Location = New System.Drawing.Point(0, 0)
        Me.HdrStrip_2.Name = "HdrStrip_2"
        Me.HdrStrip_2.Size = New System.Drawing.Size(365, 23)
        Me.HdrStrip_2.TabIndex = 553
        Me.HdrStrip_2.Text = "    Make a new Results Report or Edit a Report title"
        Me.HdrStrip_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.HdrStrip_3)
        Me.Panel7.Controls.Add(Me.Rad_RankPC)
        Me.Panel7.Controls.Add(Me.Label6)
        Me.Panel7.Controls.Add(Me.Label4)
        Me.Panel7.Controls.Add(Me.Rad_RankScores)
        Me.Panel7.Location = New System.Drawing.Point(719, 34)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(251, 84)
        Me.Panel7.TabIndex = 543
        '
        'HdrStrip_3
        '
        Me.HdrStrip_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HdrStrip_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HdrStrip_3.ForeColor = System.Drawing.Color.White
        Me.HdrStrip_3.Location = New System.Drawing.Point(0, 0)
        Me.HdrStrip_3.Name = "HdrStrip_3"
        Me.HdrStrip_3.Size = New System.Drawing.Size(249, 23)
        Me.HdrStrip_3.TabIndex = 553
        Me.HdrStrip_3.Text = "    Rank the Pilots in Results Reports by"
        Me.HdrStrip_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.DarkRed
        Me.Label6.Location = New System.Drawing.Point(9, 61)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(106, 12)
        Me.Label6.TabIndex = 554
        Me.Label6.Text = "This is the normal setting"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.DarkRed
        Me.Label4.Location = New System.Drawing.Point(125, 61)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(118, 12)
        Me.Label4.TabIndex = 554
        Me.Label4.Text = "Use for mixed Level reports"
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel9.Controls.Add(Me.Panel8)
        Me.Panel9.Controls.Add(Me.Panel1)
        Me.Panel9.Controls.Add(Me.Panel2)
        Me.Panel9.Controls.Add(Me.Label10)
        Me.Panel9.Controls.Add(Me.HdrStrip_4)
        Me.Panel9.Controls.Add(Me.Chk_AllSeqK)
        Me.Panel9.Controls.Add(Me.Btn_LinkSeq)
        Me.Panel9.Controls.Add(Me.Panel6)
        Me.Panel9.Controls.Add(Me.Chk_InclSeq)
        Me.Panel9.Controls.Add(Me.Panel4)
        Me.Panel9.Controls.Add(Me.Label2)
        Me.Panel9.Controls.Add(Me.Label8)
        Me.Panel9.Controls.Add(Me.Lab_SeqExcl)
        Me.Panel9.Controls.Add(Me.Label1)
        Me.Panel9.Controls.Add(Me.Chk_Header)
        Me.Panel9.Controls.Add(Me.Btn_UnlinkSeq)
        Me.Panel9.Location = New System.Drawing.Point(9, 124)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(745, 90)
        Me.Panel9.TabIndex = 543
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.Silver
        Me.Panel8.Location = New System.Drawing.Point(173, 31)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(1, 50)
        Me.Panel8.TabIndex = 544
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Silver
        Me.Panel1.Location = New System.Drawing.Point(527, 31)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1, 50)
        Me.Panel1.TabIndex = 544
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Silver
        Me.Panel2.Location = New System.Drawing.Point(352, 31)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1, 50)
        Me.Panel2.TabIndex = 544
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.DarkRed
        Me.Label10.Location = New System.Drawing.Point(538, 58)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(179, 24)
        Me.Label10.TabIndex = 545
        Me.Label10.Text = "ie. ""flown"" and ""not-flown"" sequences all" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "count when percentage r" &
    "anking is selected"
        '
        'HdrStrip_4
        '
        Me.HdrStrip_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HdrStrip_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HdrStrip_4.ForeColor = System.Drawing.Color.White
        Me.HdrStrip_4.Location = New System.Drawing.Point(0, 0)
        Me.HdrStrip_4.Name = "HdrStrip_4"
        Me.HdrStrip_4.Size = New System.Drawing.Size(755, 23)
        Me.HdrStrip_4.TabIndex = 553
        Me.HdrStrip_4.Text = "    Select and Link the Sequences and set the controls for the Report ..."
        Me.HdrStrip_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.Silver
        Me.Panel12.Location = New System.Drawing.Point(20, 284)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(150, 1)
        Me.Panel12.TabIndex = 544
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel10.Controls.Add(Me.Chk_Sex)
        Me.Panel10.Controls.Add(Me.Chk_MFsetting)
        Me.Panel10.Controls.Add(Me.Chk_Assistants)
        Me.Panel10.Controls.Add(Me.Chk_OtherKeyStaff)
        Me.Panel10.Controls.Add(Me.Chk_BestX)
        Me.Panel10.Controls.Add(Me.Chk_JunRkySetting)
        Me.Panel10.Controls.Add(Me.Chk_Jury)
        Me.Panel10.Controls.Add(Me.Chk_FlightDirector)
        Me.Panel10.Controls.Add(Me.Panel13)
        Me.Panel10.Controls.Add(Me.Panel12)
        Me.Panel10.Controls.Add(Me.Pbox_Bronze)
        Me.Panel10.Controls.Add(Me.Label9)
        Me.Panel10.Controls.Add(Me.Label14)
        Me.Panel10.Controls.Add(Me.Lab_MedalsInfo)
        Me.Panel10.Controls.Add(Me.Panel11)
        Me.Panel10.Controls.Add(Me.Label21)
        Me.Panel10.Controls.Add(Me.Label17)
        Me.Panel10.Controls.Add(Me.Label3)
        Me.Panel10.Controls.Add(Me.HdrStrip_5)
        Me.Panel10.Controls.Add(Me.Chk_Trophy)
        Me.Panel10.Controls.Add(Me.Lab_SeqLockInfo)
        Me.Panel10.Controls.Add(Me.Chk_MemChap)
        Me.Panel10.Controls.Add(Me.Chk_PilotNumber)
        Me.Panel10.Controls.Add(Me.Pbox_Gold)
        Me.Panel10.Controls.Add(Me.Chk_Sponsor)
        Me.Panel10.Controls.Add(Me.Pbox_Silver)
        Me.Panel10.Controls.Add(Me.Chk_FlagIOC)
        Me.Panel10.Controls.Add(Me.Chk_AcReg)
        Me.Panel10.Controls.Add(Me.Chk_AcType)
        Me.Panel10.Location = New System.Drawing.Point(760, 124)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(210, 410)
        Me.Panel10.TabIndex = 543
        '
        'Chk_MFsetting
        '
        Me.Chk_MFsetting.AutoSize = True
        Me.Chk_MFsetting.ForeColor = System.Drawing.Color.MediumBlue
        Me.Chk_MFsetting.Location = New System.Drawing.Point(9, 49)
        Me.Chk_MFsetting.Name = "Chk_MFsetting"
        Me.Chk_MFsetting.Size = New System.Drawing.Size(169, 17)
        Me.Chk_MFsetting.TabIndex = 560
        Me.Chk_MFsetting.Text = "Men and Women (set in code)"
        Me.Chk_MFsetting.UseVisualStyleBackColor = True
        '
        'Chk_JunRkySetting
        '
        Me.Chk_JunRkySetting.AutoSize = True
        Me.Chk_JunRkySetting.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Chk_JunRkySetting.ForeColor = System.Drawing.Color.MediumBlue
        Me.Chk_JunRkySetting.Location = New System.Drawing.Point(9, 66)
        Me.Chk_JunRkySetting.Name = "Chk_JunRkySetting"
        Me.Chk_JunRkySetting.Size = New System.Drawing.Size(183, 17)
        Me.Chk_JunRkySetting.TabIndex = 560
        Me.Chk_JunRkySetting.Text = "Juniors and Rookies (set in code)"
        Me.Chk_JunRkySetting.UseVisualStyleBackColor = False
        '
        'Panel13
        '
        Me.Panel13.BackColor = System.Drawing.Color.Silver
        Me.Panel13.Location = New System.Drawing.Point(20, 87)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(150, 1)
        Me.Panel13.TabIndex = 544
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(25, 292)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(129, 13)
        Me.Label14.TabIndex = 557
        Me.Label14.Text = "Other Reporting features -"
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.Color.Transparent
        Me.Panel11.BackgroundImage = CType(resources.GetObject("Panel11.BackgroundImage"), System.Drawing.Image)
        Me.Panel11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel11.Location = New System.Drawing.Point(12, 34)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(8, 9)
        Me.Panel11.TabIndex = 555
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label21.Location = New System.Drawing.Point(26, 31)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(137, 12)
        Me.Label21.TabIndex = 554
        Me.Label21.Text = "CIVA defaults are shown in blue"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.DimGray
        Me.Label17.Location = New System.Drawing.Point(148, 365)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(45, 13)
        Me.Label17.TabIndex = 557
        Me.Label17.Text = "not web"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.Location = New System.Drawing.Point(149, 347)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(45, 13)
        Me.Label3.TabIndex = 557
        Me.Label3.Text = "not web"
        '
        'HdrStrip_5
        '
        Me.HdrStrip_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HdrStrip_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HdrStrip_5.ForeColor = System.Drawing.Color.White
        Me.HdrStrip_5.Location = New System.Drawing.Point(0, 0)
        Me.HdrStrip_5.Name = "HdrStrip_5"
        Me.HdrStrip_5.Size = New System.Drawing.Size(209, 23)
        Me.HdrStrip_5.TabIndex = 553
        Me.HdrStrip_5.Text = "    Include in the Report ..."
        Me.HdrStrip_5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lab_SeqLockInfo
        '
        Me.Lab_SeqLockInfo.AutoSize = True
        Me.Lab_SeqLockInfo.BackColor = System.Drawing.Color.Transparent
        Me.Lab_SeqLockInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_SeqLockInfo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_SeqLockInfo.Location = New System.Drawing.Point(117, 244)
        Me.Lab_SeqLockInfo.Name = "Lab_SeqLockInfo"
        Me.Lab_SeqLockInfo.Size = New System.Drawing.Size(60, 12)
        Me.Lab_SeqLockInfo.TabIndex = 554
        Me.Lab_SeqLockInfo.Text = "Seq Lock info"
        '
        'OutputList
        '
        Me.OutputList.AutoSize = False
        Me.OutputList.BackColor = System.Drawing.Color.Honeydew
        Me.OutputList.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OutputList.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OutputPreview, Me.OutputPrint, Me.Output_PrintDialog})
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
        'Output_PrintDialog
        '
        Me.Output_PrintDialog.Image = CType(resources.GetObject("Output_PrintDialog.Image"), System.Drawing.Image)
        Me.Output_PrintDialog.Name = "Output_PrintDialog"
        Me.Output_PrintDialog.Size = New System.Drawing.Size(180, 22)
        Me.Output_PrintDialog.Text = "Print dialog      Ctrl + D"
        '
        'SaveList
        '
        Me.SaveList.AutoSize = False
        Me.SaveList.BackColor = System.Drawing.Color.Honeydew
        Me.SaveList.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_SaveStay, Me.Menu_SaveExit, Me.ToolStripSeparator3, Me.Menu_DiscardExit})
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
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(163, 6)
        '
        'Menu_DiscardExit
        '
        Me.Menu_DiscardExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Menu_DiscardExit.Image = CType(resources.GetObject("Menu_DiscardExit.Image"), System.Drawing.Image)
        Me.Menu_DiscardExit.Name = "Menu_DiscardExit"
        Me.Menu_DiscardExit.Size = New System.Drawing.Size(195, 22)
        Me.Menu_DiscardExit.Text = "Discard changes and Exit"
        '
        'Pan_MFsettings
        '
        Me.Pan_MFsettings.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Pan_MFsettings.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pan_MFsettings.Controls.Add(Me.Pbx_MfArrow)
        Me.Pan_MFsettings.Controls.Add(Me.Btn_MFExit)
        Me.Pan_MFsettings.Controls.Add(Me.Label16)
        Me.Pan_MFsettings.Controls.Add(Me.Panel16)
        Me.Pan_MFsettings.Controls.Add(Me.Chk_WomenOnly)
        Me.Pan_MFsettings.Controls.Add(Me.Label18)
        Me.Pan_MFsettings.Controls.Add(Me.Chk_MenOnly)
        Me.Pan_MFsettings.Controls.Add(Me.Rad_RankAllPilots)
        Me.Pan_MFsettings.Controls.Add(Me.Rad_RankGender)
        Me.Pan_MFsettings.Controls.Add(Me.Btn_MFgo)
        Me.Pan_MFsettings.Controls.Add(Me.Label15)
        Me.Pan_MFsettings.Controls.Add(Me.Chk_MandF)
        Me.Pan_MFsettings.Location = New System.Drawing.Point(291, 252)
        Me.Pan_MFsettings.Name = "Pan_MFsettings"
        Me.Pan_MFsettings.Size = New System.Drawing.Size(212, 165)
        Me.Pan_MFsettings.TabIndex = 559
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label16.Location = New System.Drawing.Point(14, 49)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(15, 12)
        Me.Label16.TabIndex = 554
        Me.Label16.Text = "Or"
        '
        'Panel16
        '
        Me.Panel16.BackColor = System.Drawing.Color.Silver
        Me.Panel16.Location = New System.Drawing.Point(22, 126)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(175, 1)
        Me.Panel16.TabIndex = 544
        '
        'Chk_WomenOnly
        '
        Me.Chk_WomenOnly.AutoSize = True
        Me.Chk_WomenOnly.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Chk_WomenOnly.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Chk_WomenOnly.Location = New System.Drawing.Point(35, 64)
        Me.Chk_WomenOnly.Name = "Chk_WomenOnly"
        Me.Chk_WomenOnly.Size = New System.Drawing.Size(82, 17)
        Me.Chk_WomenOnly.TabIndex = 584
        Me.Chk_WomenOnly.Text = "Female only"
        Me.Chk_WomenOnly.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(27, 137)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(86, 13)
        Me.Label18.TabIndex = 557
        Me.Label18.Text = "Apply this setting"
        '
        'Chk_MenOnly
        '
        Me.Chk_MenOnly.AutoSize = True
        Me.Chk_MenOnly.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Chk_MenOnly.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Chk_MenOnly.Location = New System.Drawing.Point(35, 47)
        Me.Chk_MenOnly.Name = "Chk_MenOnly"
        Me.Chk_MenOnly.Size = New System.Drawing.Size(71, 17)
        Me.Chk_MenOnly.TabIndex = 584
        Me.Chk_MenOnly.Text = "Male only"
        Me.Chk_MenOnly.UseVisualStyleBackColor = True
        '
        'Rad_RankAllPilots
        '
        Me.Rad_RankAllPilots.AutoSize = True
        Me.Rad_RankAllPilots.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Rad_RankAllPilots.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rad_RankAllPilots.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Rad_RankAllPilots.Location = New System.Drawing.Point(16, 72)
        Me.Rad_RankAllPilots.Name = "Rad_RankAllPilots"
        Me.Rad_RankAllPilots.Size = New System.Drawing.Size(94, 43)
        Me.Rad_RankAllPilots.TabIndex = 0
        Me.Rad_RankAllPilots.TabStop = True
        Me.Rad_RankAllPilots.Text = "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Show overall" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Rank number" &
    "s"
        Me.Rad_RankAllPilots.UseVisualStyleBackColor = True
        '
        'Rad_RankGender
        '
        Me.Rad_RankGender.AutoSize = True
        Me.Rad_RankGender.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Rad_RankGender.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rad_RankGender.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Rad_RankGender.Location = New System.Drawing.Point(111, 76)
        Me.Rad_RankGender.Name = "Rad_RankGender"
        Me.Rad_RankGender.Size = New System.Drawing.Size(97, 43)
        Me.Rad_RankGender.TabIndex = 0
        Me.Rad_RankGender.TabStop = True
        Me.Rad_RankGender.Text = "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Show the order" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "of ??Sex only"
        Me.Rad_RankGender.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(8, 8)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(150, 13)
        Me.Label15.TabIndex = 557
        Me.Label15.Text = "Male and Female Pilot settings"
        '
        'Chk_MandF
        '
        Me.Chk_MandF.AutoSize = True
        Me.Chk_MandF.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Chk_MandF.ForeColor = System.Drawing.Color.Blue
        Me.Chk_MandF.Location = New System.Drawing.Point(14, 28)
        Me.Chk_MandF.Name = "Chk_MandF"
        Me.Chk_MandF.Size = New System.Drawing.Size(170, 17)
        Me.Chk_MandF.TabIndex = 584
        Me.Chk_MandF.Text = "Report Male and Female Pilots"
        Me.Chk_MandF.UseVisualStyleBackColor = True
        '
        'Pan_BestXseqs
        '
        Me.Pan_BestXseqs.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Pan_BestXseqs.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pan_BestXseqs.Controls.Add(Me.Rad_Percent)
        Me.Pan_BestXseqs.Controls.Add(Me.Rad_Score)
        Me.Pan_BestXseqs.Controls.Add(Me.Panel14)
        Me.Pan_BestXseqs.Controls.Add(Me.UpDown_BestX)
        Me.Pan_BestXseqs.Controls.Add(Me.Pbx_BestxArrow)
        Me.Pan_BestXseqs.Controls.Add(Me.Label23)
        Me.Pan_BestXseqs.Controls.Add(Me.Label22)
        Me.Pan_BestXseqs.Controls.Add(Me.Label19)
        Me.Pan_BestXseqs.Controls.Add(Me.Btn_Discard)
        Me.Pan_BestXseqs.Controls.Add(Me.Btn_BestXgo)
        Me.Pan_BestXseqs.Controls.Add(Me.Lab_BestXtext)
        Me.Pan_BestXseqs.Controls.Add(Me.Label20)
        Me.Pan_BestXseqs.Location = New System.Drawing.Point(509, 252)
        Me.Pan_BestXseqs.Name = "Pan_BestXseqs"
        Me.Pan_BestXseqs.Size = New System.Drawing.Size(234, 142)
        Me.Pan_BestXseqs.TabIndex = 558
        '
        'Rad_Percent
        '
        Me.Rad_Percent.AutoSize = True
        Me.Rad_Percent.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Rad_Percent.Location = New System.Drawing.Point(134, 77)
        Me.Rad_Percent.Name = "Rad_Percent"
        Me.Rad_Percent.Size = New System.Drawing.Size(62, 17)
        Me.Rad_Percent.TabIndex = 562
        Me.Rad_Percent.TabStop = True
        Me.Rad_Percent.Text = "Percent"
        Me.Rad_Percent.UseVisualStyleBackColor = True
        '
        'Rad_Score
        '
        Me.Rad_Score.AutoSize = True
        Me.Rad_Score.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Rad_Score.Location = New System.Drawing.Point(75, 77)
        Me.Rad_Score.Name = "Rad_Score"
        Me.Rad_Score.Size = New System.Drawing.Size(53, 17)
        Me.Rad_Score.TabIndex = 562
        Me.Rad_Score.TabStop = True
        Me.Rad_Score.Text = "Score"
        Me.Rad_Score.UseVisualStyleBackColor = True
        '
        'Panel14
        '
        Me.Panel14.BackColor = System.Drawing.Color.Silver
        Me.Panel14.Location = New System.Drawing.Point(27, 103)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(160, 1)
        Me.Panel14.TabIndex = 544
        '
        'UpDown_BestX
        '
        Me.UpDown_BestX.BackColor = System.Drawing.Color.SeaShell
        Me.UpDown_BestX.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UpDown_BestX.Location = New System.Drawing.Point(154, 53)
        Me.UpDown_BestX.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.UpDown_BestX.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.UpDown_BestX.Name = "UpDown_BestX"
        Me.UpDown_BestX.Size = New System.Drawing.Size(36, 21)
        Me.UpDown_BestX.TabIndex = 561
        Me.UpDown_BestX.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.UpDown_BestX.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23.Location = New System.Drawing.Point(6, 115)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(86, 13)
        Me.Label23.TabIndex = 557
        Me.Label23.Text = "Apply this setting"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(15, 78)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(51, 13)
        Me.Label22.TabIndex = 557
        Me.Label22.Text = "Criterion -"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(15, 57)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(131, 13)
        Me.Label19.TabIndex = 557
        Me.Label19.Text = "Set the number of scores -"
        '
        'Lab_BestXtext
        '
        Me.Lab_BestXtext.AutoSize = True
        Me.Lab_BestXtext.ForeColor = System.Drawing.Color.Black
        Me.Lab_BestXtext.Location = New System.Drawing.Point(6, 8)
        Me.Lab_BestXtext.Name = "Lab_BestXtext"
        Me.Lab_BestXtext.Size = New System.Drawing.Size(218, 39)
        Me.Lab_BestXtext.TabIndex = 557
        Me.Lab_BestXtext.Text = "Results to use only the best 1 to X sequence" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "scores from the Y lin" &
    "ked sequences in this" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "report, using score or percent as the crite" &
    "rion"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(6, 8)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(7, 13)
        Me.Label20.TabIndex = 557
        Me.Label20.Text = "" & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9)
        '
        'Pan_JnrRkySettings
        '
        Me.Pan_JnrRkySettings.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Pan_JnrRkySettings.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pan_JnrRkySettings.Controls.Add(Me.Chk_AllPilots)
        Me.Pan_JnrRkySettings.Controls.Add(Me.Chk_Rookie)
        Me.Pan_JnrRkySettings.Controls.Add(Me.Label26)
        Me.Pan_JnrRkySettings.Controls.Add(Me.Chk_Junior)
        Me.Pan_JnrRkySettings.Controls.Add(Me.Panel15)
        Me.Pan_JnrRkySettings.Controls.Add(Me.Rad_JRcolNo)
        Me.Pan_JnrRkySettings.Controls.Add(Me.Rad_JRcolYes)
        Me.Pan_JnrRkySettings.Controls.Add(Me.Pbx_JnrRkyArrow)
        Me.Pan_JnrRkySettings.Controls.Add(Me.Btn_JuniorRookieExit)
        Me.Pan_JnrRkySettings.Controls.Add(Me.Btn_JuniorRookieGo)
        Me.Pan_JnrRkySettings.Controls.Add(Me.Panel18)
        Me.Pan_JnrRkySettings.Controls.Add(Me.Label24)
        Me.Pan_JnrRkySettings.Controls.Add(Me.Label13)
        Me.Pan_JnrRkySettings.Controls.Add(Me.Label25)
        Me.Pan_JnrRkySettings.Location = New System.Drawing.Point(74, 252)
        Me.Pan_JnrRkySettings.Name = "Pan_JnrRkySettings"
        Me.Pan_JnrRkySettings.Size = New System.Drawing.Size(210, 198)
        Me.Pan_JnrRkySettings.TabIndex = 558
        '
        'Chk_AllPilots
        '
        Me.Chk_AllPilots.AutoSize = True
        Me.Chk_AllPilots.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Chk_AllPilots.ForeColor = System.Drawing.Color.Blue
        Me.Chk_AllPilots.Location = New System.Drawing.Point(12, 28)
        Me.Chk_AllPilots.Name = "Chk_AllPilots"
        Me.Chk_AllPilots.Size = New System.Drawing.Size(139, 17)
        Me.Chk_AllPilots.TabIndex = 584
        Me.Chk_AllPilots.Text = "All Pilots will be reported"
        Me.Chk_AllPilots.UseVisualStyleBackColor = True
        '
        'Chk_Rookie
        '
        Me.Chk_Rookie.AutoSize = True
        Me.Chk_Rookie.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Chk_Rookie.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_Rookie.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Chk_Rookie.Location = New System.Drawing.Point(30, 63)
        Me.Chk_Rookie.Name = "Chk_Rookie"
        Me.Chk_Rookie.Size = New System.Drawing.Size(110, 17)
        Me.Chk_Rookie.TabIndex = 584
        Me.Chk_Rookie.Text = "Rookie Pilots only"
        Me.Chk_Rookie.UseVisualStyleBackColor = True
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label26.Location = New System.Drawing.Point(10, 48)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(15, 12)
        Me.Label26.TabIndex = 554
        Me.Label26.Text = "Or"
        '
        'Chk_Junior
        '
        Me.Chk_Junior.AutoSize = True
        Me.Chk_Junior.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Chk_Junior.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_Junior.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Chk_Junior.Location = New System.Drawing.Point(30, 46)
        Me.Chk_Junior.Name = "Chk_Junior"
        Me.Chk_Junior.Size = New System.Drawing.Size(104, 17)
        Me.Chk_Junior.TabIndex = 584
        Me.Chk_Junior.Text = "Junior Pilots only"
        Me.Chk_Junior.UseVisualStyleBackColor = True
        '
        'Panel15
        '
        Me.Panel15.Controls.Add(Me.Rad_TrueRank)
        Me.Panel15.Controls.Add(Me.Rad_JRrank)
        Me.Panel15.Location = New System.Drawing.Point(8, 64)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(199, 53)
        Me.Panel15.TabIndex = 587
        '
        'Rad_TrueRank
        '
        Me.Rad_TrueRank.AutoSize = True
        Me.Rad_TrueRank.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Rad_TrueRank.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rad_TrueRank.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Rad_TrueRank.Location = New System.Drawing.Point(4, 6)
        Me.Rad_TrueRank.Name = "Rad_TrueRank"
        Me.Rad_TrueRank.Size = New System.Drawing.Size(89, 43)
        Me.Rad_TrueRank.TabIndex = 0
        Me.Rad_TrueRank.TabStop = True
        Me.Rad_TrueRank.Text = "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Show overall" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "rank numbers"
        Me.Rad_TrueRank.UseVisualStyleBackColor = True
        '
        'Rad_JRrank
        '
        Me.Rad_JRrank.AutoSize = True
        Me.Rad_JRrank.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Rad_JRrank.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rad_JRrank.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Rad_JRrank.Location = New System.Drawing.Point(99, 6)
        Me.Rad_JRrank.Name = "Rad_JRrank"
        Me.Rad_JRrank.Size = New System.Drawing.Size(94, 43)
        Me.Rad_JRrank.TabIndex = 0
        Me.Rad_JRrank.TabStop = True
        Me.Rad_JRrank.Text = "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Show ranks" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "wi" &
    "thin Jnr+Rky"
        Me.Rad_JRrank.UseVisualStyleBackColor = True
        '
        'Rad_JRcolNo
        '
        Me.Rad_JRcolNo.AutoSize = True
        Me.Rad_JRcolNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rad_JRcolNo.Location = New System.Drawing.Point(86, 135)
        Me.Rad_JRcolNo.Name = "Rad_JRcolNo"
        Me.Rad_JRcolNo.Size = New System.Drawing.Size(39, 17)
        Me.Rad_JRcolNo.TabIndex = 586
        Me.Rad_JRcolNo.TabStop = True
        Me.Rad_JRcolNo.Text = "No"
        Me.Rad_JRcolNo.UseVisualStyleBackColor = True
        '
        'Rad_JRcolYes
        '
        Me.Rad_JRcolYes.AutoSize = True
        Me.Rad_JRcolYes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rad_JRcolYes.Location = New System.Drawing.Point(38, 135)
        Me.Rad_JRcolYes.Name = "Rad_JRcolYes"
        Me.Rad_JRcolYes.Size = New System.Drawing.Size(43, 17)
        Me.Rad_JRcolYes.TabIndex = 586
        Me.Rad_JRcolYes.TabStop = True
        Me.Rad_JRcolYes.Text = "Yes"
        Me.Rad_JRcolYes.UseVisualStyleBackColor = True
        '
        'Panel18
        '
        Me.Panel18.BackColor = System.Drawing.Color.Silver
        Me.Panel18.Location = New System.Drawing.Point(18, 159)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(175, 1)
        Me.Panel18.TabIndex = 544
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24.Location = New System.Drawing.Point(23, 171)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(86, 13)
        Me.Label24.TabIndex = 557
        Me.Label24.Text = "Apply this setting"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(12, 118)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(164, 13)
        Me.Label13.TabIndex = 557
        Me.Label13.Text = "Add a J/R column to all Reports?"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(6, 8)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(155, 13)
        Me.Label25.TabIndex = 557
        Me.Label25.Text = "Junior and Rookie Pilot settings"
        '
        'Frm_ResultsReportsCreate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(979, 580)
        Me.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Controls.Add(Me.Pan_MFsettings)
        Me.Controls.Add(Me.Pan_BestXseqs)
        Me.Controls.Add(Me.Pan_JnrRkySettings)
        Me.Controls.Add(Me.Panel9)
        Me.Controls.Add(Me.Panel10)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Pan_Footer)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.LstV_Seq)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(3, 29)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(995, 1198)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(995, 619)
        Me.Name = "Frm_ResultsReportsCreate"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text = "  Reports in .... (state contest)"
        CType(Me.Pbox_Bronze, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pbox_Gold, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pbox_Silver, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pbx_MfArrow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pbx_BestxArrow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pbx_JnrRkyArrow, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.OutputMenu.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Pan_Footer.ResumeLayout(False)
        Me.Pan_Footer.PerformLayout()
        Me.Pan_EdgeDown.ResumeLayout(False)
        Me.Pan_EdgeDown.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.OutputList.ResumeLayout(False)
        Me.SaveList.ResumeLayout(False)
        Me.Pan_MFsettings.ResumeLayout(False)
        Me.Pan_MFsettings.PerformLayout()
        Me.Pan_BestXseqs.ResumeLayout(False)
        Me.Pan_BestXseqs.PerformLayout()
        CType(Me.UpDown_BestX, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pan_JnrRkySettings.ResumeLayout(False)
        Me.Pan_JnrRkySettings.PerformLayout()
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
