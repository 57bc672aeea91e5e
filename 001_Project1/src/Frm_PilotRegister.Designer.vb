Imports System.ComponentModel

Partial Class Frm_PilotRegister
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_PilotRegister))
        Me.Check_Active = New System.Windows.Forms.CheckBox()
        Me.TxtAircraftReg = New System.Windows.Forms.TextBox()
        Me.ComboTeam = New System.Windows.Forms.ComboBox()
        Me.ComboLev1 = New System.Windows.Forms.ComboBox()
        Me.Btn_Paste = New System.Windows.Forms.Button()
        Me.Btn_Copy = New System.Windows.Forms.Button()
        Me.Btn_EditPilot = New System.Windows.Forms.Button()
        Me.Chk_LevStat1 = New System.Windows.Forms.CheckBox()
        Me.Combo_AcType = New System.Windows.Forms.ComboBox()
        Me.Btn_Register = New System.Windows.Forms.Button()
        Me.Rad_Female = New System.Windows.Forms.RadioButton()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Rad_Male = New System.Windows.Forms.RadioButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Btn_Clear = New System.Windows.Forms.Button()
        Me.Combo_HC1 = New System.Windows.Forms.ComboBox()
        Me.TxtNameFirst = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Lab_ACcopy = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Txt_Chapter = New System.Windows.Forms.TextBox()
        Me.Txt_MemNo = New System.Windows.Forms.TextBox()
        Me.Combo_HC2 = New System.Windows.Forms.ComboBox()
        Me.ComboLev2 = New System.Windows.Forms.ComboBox()
        Me.Lab_Memb = New System.Windows.Forms.Label()
        Me.Lab_ChapterOrLicence = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TxtNameLast = New System.Windows.Forms.TextBox()
        Me.Check_Junior = New System.Windows.Forms.CheckBox()
        Me.Lab_Lev2 = New System.Windows.Forms.Label()
        Me.Lab_Status2 = New System.Windows.Forms.Label()
        Me.Lab_Lev2info = New System.Windows.Forms.Label()
        Me.LstV_Reg = New System.Windows.Forms.ListView()
        Me.PilotNum = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Sex = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.PilotName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Junior = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Rookie = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.MemNo = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Chapter = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ACtype = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ACreg = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.MultiRef = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Lev1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.HorsConc1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Lev2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.HorsConc2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Team = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Active = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Pcode = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.OnlineSheet = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.CtxMenuStrip_Levels = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.CtxMenuStrip_Main = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStrip_Preview = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_Print = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_PrintDialog = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItemCSV = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemWebPage = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLogo = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintPageSizeAndMargins = New System.Windows.Forms.ToolStripMenuItem()
        Me.Toolstrip_ACROimport = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_CSVimport = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStrip_ShowJunior = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_ShowRookie = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_ShowMemChap = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_ShowLevel2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_ShowBcNum = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_OnlineScoreSheet = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStrip_FlipActive = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_FlipWebScoreSheetStatus = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStrip_Flags = New System.Windows.Forms.ToolStripMenuItem()
        Me.Toolstrip_Highlight = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_PilotNum = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_ActInclude = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.HelpSystemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UserOptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_ScoreAdjustment = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.Ctx_CloseForm = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.DisplayToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Junior = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Rookie = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Level2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_MemChap = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_ShowBcNum = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_OnlineScoreSheet = New System.Windows.Forms.ToolStripMenuItem()
        Me.UtilitiesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_ACROimport = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_ManageCSVimport = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_ClearSelections = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_ActiveReverse = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_Photo = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_TitleEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Defaults = New System.Windows.Forms.ToolStripMenuItem()
        Me.OutputToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Preview = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Print = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Dialog = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_CSV = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_WebPage = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_Logo = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Margins = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_Flags = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Highlight = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_ActiveOut = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_PilotNo = New System.Windows.Forms.ToolStripMenuItem()
        Me.SortingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_SortPnum = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_SortMF = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_SortPname = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_SortJunior = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_SortRookie = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_SortMembNum = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_SortChapter = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_SortPlaneType = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_SortPlaneReg = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_SortMulti = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_SortLevel1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_SortStatus1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_SortLevel2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_SortStatus2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_SortNation = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_SortActive = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_SortBC = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Info = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel_MainFields = New System.Windows.Forms.Panel()
        Me.Check_Rookie = New System.Windows.Forms.CheckBox()
        Me.HdrStrip_1 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel_ExtraFields = New System.Windows.Forms.Panel()
        Me.Lab_Use = New System.Windows.Forms.Label()
        Me.Rad_Licence = New System.Windows.Forms.RadioButton()
        Me.Rad_Chapter = New System.Windows.Forms.RadioButton()
        Me.Lab_MemChapInfo = New System.Windows.Forms.Label()
        Me.HdrStrip_2 = New System.Windows.Forms.Label()
        Me.Btn_CloseForm = New System.Windows.Forms.Button()
        Me.OutputList = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Output_Preview = New System.Windows.Forms.ToolStripMenuItem()
        Me.Output_Print = New System.Windows.Forms.ToolStripMenuItem()
        Me.Output_Dialog = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.OutputWeb = New System.Windows.Forms.ToolStripMenuItem()
        Me.OutputCSV = New System.Windows.Forms.ToolStripMenuItem()
        Me.Btn_Output = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Timer_RestartCtxLevels = New System.Windows.Forms.Timer(Me.components)
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Lab_HeightExt = New System.Windows.Forms.Label()
        Me.Timer_DropList = New System.Windows.Forms.Timer(Me.components)
        Me.Pan_Footnotes = New System.Windows.Forms.Panel()
        Me.Btn_ClearSelections = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.SaveList = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Menu_SaveStay = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_SaveExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_DiscardExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.CtxMenuStrip_Main.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.Panel_MainFields.SuspendLayout()
        Me.Panel_ExtraFields.SuspendLayout()
        Me.OutputList.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pan_Footnotes.SuspendLayout()
        Me.SaveList.SuspendLayout()
        Me.SuspendLayout()
        '
        'Check_Active
        '
        Me.Check_Active.AutoSize = True
        Me.Check_Active.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Check_Active.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Check_Active.Cursor = System.Windows.Forms.Cursors.Default
        Me.Check_Active.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check_Active.Location = New System.Drawing.Point(11, 98)
        Me.Check_Active.Name = "Check_Active"
        Me.Check_Active.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check_Active.Size = New System.Drawing.Size(56, 17)
        Me.Check_Active.TabIndex = 8
        Me.Check_Active.Text = "Active"
        Me.ToolTip1.SetToolTip(Me.Check_Active, "Tick this box if the Pilot is active in this contest," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "otherwise he/she will be Excluded f" &
        "rom all other forms")
        Me.Check_Active.UseVisualStyleBackColor = False
        '
        'TxtAircraftReg
        '
        Me.TxtAircraftReg.AcceptsReturn = True
        Me.TxtAircraftReg.BackColor = System.Drawing.Color.Ivory
        Me.TxtAircraftReg.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtAircraftReg.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtAircraftReg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAircraftReg.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtAircraftReg.HideSelection = False
        Me.TxtAircraftReg.Location = New System.Drawing.Point(134, 183)
        Me.TxtAircraftReg.MaxLength = 10
        Me.TxtAircraftReg.Name = "TxtAircraftReg"
        Me.TxtAircraftReg.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtAircraftReg.Size = New System.Drawing.Size(63, 20)
        Me.TxtAircraftReg.TabIndex = 7
        Me.TxtAircraftReg.Text = "PREFIX9876"
        Me.ToolTip1.SetToolTip(Me.TxtAircraftReg, "The registration mark for the aeroplane")
        '
        'ComboTeam
        '
        Me.ComboTeam.BackColor = System.Drawing.Color.Honeydew
        Me.ComboTeam.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboTeam.DropDownHeight = 197
        Me.ComboTeam.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboTeam.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboTeam.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboTeam.IntegralHeight = False
        Me.ComboTeam.ItemHeight = 13
        Me.ComboTeam.Location = New System.Drawing.Point(147, 136)
        Me.ComboTeam.Name = "ComboTeam"
        Me.ComboTeam.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboTeam.Size = New System.Drawing.Size(50, 21)
        Me.ComboTeam.Sorted = True
        Me.ComboTeam.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.ComboTeam, "The Pilots Team. This data field can be adapted to show the Pilot's Class" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "or level - read " &
        "the Instruction page for the Teams / Nationalities setting.")
        '
        'ComboLev1
        '
        Me.ComboLev1.BackColor = System.Drawing.Color.Honeydew
        Me.ComboLev1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboLev1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboLev1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboLev1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboLev1.Location = New System.Drawing.Point(7, 136)
        Me.ComboLev1.MaxDropDownItems = 3
        Me.ComboLev1.Name = "ComboLev1"
        Me.ComboLev1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboLev1.Size = New System.Drawing.Size(50, 21)
        Me.ComboLev1.Sorted = True
        Me.ComboLev1.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.ComboLev1, "The main flying Level for this Pilot")
        '
        'Btn_Paste
        '
        Me.Btn_Paste.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_Paste.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Paste.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn_Paste.Location = New System.Drawing.Point(46, 259)
        Me.Btn_Paste.Name = "Btn_Paste"
        Me.Btn_Paste.Size = New System.Drawing.Size(42, 22)
        Me.Btn_Paste.TabIndex = 11
        Me.Btn_Paste.Text = "Paste"
        Me.ToolTip1.SetToolTip(Me.Btn_Paste, "Paste the copied Aeroplane type" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "and Registration mark to this Pilot")
        Me.Btn_Paste.UseVisualStyleBackColor = True
        '
        'Btn_Copy
        '
        Me.Btn_Copy.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_Copy.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Copy.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn_Copy.Location = New System.Drawing.Point(7, 259)
        Me.Btn_Copy.Name = "Btn_Copy"
        Me.Btn_Copy.Size = New System.Drawing.Size(39, 22)
        Me.Btn_Copy.TabIndex = 10
        Me.Btn_Copy.Text = "Copy"
        Me.ToolTip1.SetToolTip(Me.Btn_Copy, "Copy the current Aeroplane" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "type and Registration mark")
        Me.Btn_Copy.UseVisualStyleBackColor = True
        '
        'Btn_EditPilot
        '
        Me.Btn_EditPilot.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_EditPilot.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_EditPilot.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_EditPilot.ForeColor = System.Drawing.Color.DarkBlue
        Me.Btn_EditPilot.Image = CType(resources.GetObject("Btn_EditPilot.Image"), System.Drawing.Image)
        Me.Btn_EditPilot.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Btn_EditPilot.Location = New System.Drawing.Point(10, 212)
        Me.Btn_EditPilot.Name = "Btn_EditPilot"
        Me.Btn_EditPilot.Size = New System.Drawing.Size(91, 41)
        Me.Btn_EditPilot.TabIndex = 9
        Me.Btn_EditPilot.Text = "Edit detail of" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "registered Pilot"
        Me.Btn_EditPilot.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Btn_EditPilot, "Transfer the selected Pilots details into the editing area")
        Me.Btn_EditPilot.UseVisualStyleBackColor = True
        '
        'Chk_LevStat1
        '
        Me.Chk_LevStat1.AutoSize = True
        Me.Chk_LevStat1.BackColor = System.Drawing.Color.Transparent
        Me.Chk_LevStat1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_LevStat1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(168, Byte), Integer))
        Me.Chk_LevStat1.Location = New System.Drawing.Point(107, 289)
        Me.Chk_LevStat1.Name = "Chk_LevStat1"
        Me.Chk_LevStat1.Size = New System.Drawing.Size(93, 28)
        Me.Chk_LevStat1.TabIndex = 13
        Me.Chk_LevStat1.Text = "Repeat this" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Level and Status"
        Me.ToolTip1.SetToolTip(Me.Chk_LevStat1, "When this check-box is ticked the Level and Status" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "drop-lists remain at their existin" &
        "g settings. This is" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "helpful when entering many Pilots at the same level")
        Me.Chk_LevStat1.UseVisualStyleBackColor = False
        '
        'Combo_AcType
        '
        Me.Combo_AcType.BackColor = System.Drawing.Color.Honeydew
        Me.Combo_AcType.DropDownHeight = 197
        Me.Combo_AcType.DropDownWidth = 120
        Me.Combo_AcType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Combo_AcType.FormattingEnabled = True
        Me.Combo_AcType.IntegralHeight = False
        Me.Combo_AcType.Location = New System.Drawing.Point(7, 182)
        Me.Combo_AcType.MaxDropDownItems = 20
        Me.Combo_AcType.MaxLength = 25
        Me.Combo_AcType.Name = "Combo_AcType"
        Me.Combo_AcType.Size = New System.Drawing.Size(118, 21)
        Me.Combo_AcType.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.Combo_AcType, "Select the aeroplane type from this list, or type" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "in a new one. To update this list, " &
        "right-Click" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "and select Contest settings and defaults")
        '
        'Btn_Register
        '
        Me.Btn_Register.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_Register.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_Register.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Register.ForeColor = System.Drawing.Color.DarkBlue
        Me.Btn_Register.Image = CType(resources.GetObject("Btn_Register.Image"), System.Drawing.Image)
        Me.Btn_Register.ImageAlign = System.Drawing.ContentAlignment.TopRight
        Me.Btn_Register.Location = New System.Drawing.Point(104, 212)
        Me.Btn_Register.Name = "Btn_Register"
        Me.Btn_Register.Size = New System.Drawing.Size(92, 41)
        Me.Btn_Register.TabIndex = 8
        Me.Btn_Register.Text = "Add this Pilot" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "into the Register"
        Me.Btn_Register.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.Btn_Register, "Add or replace this Pilots details in the register")
        Me.Btn_Register.UseVisualStyleBackColor = True
        '
        'Rad_Female
        '
        Me.Rad_Female.AutoSize = True
        Me.Rad_Female.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Rad_Female.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Rad_Female.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rad_Female.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Rad_Female.Location = New System.Drawing.Point(137, 29)
        Me.Rad_Female.Name = "Rad_Female"
        Me.Rad_Female.Size = New System.Drawing.Size(54, 16)
        Me.Rad_Female.TabIndex = 62
        Me.Rad_Female.TabStop = True
        Me.Rad_Female.Text = "Female"
        Me.ToolTip1.SetToolTip(Me.Rad_Female, "Check this button for Female pilots")
        Me.Rad_Female.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(134, 166)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(59, 13)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "A/c Reg'n:"
        '
        'Rad_Male
        '
        Me.Rad_Male.AutoSize = True
        Me.Rad_Male.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Rad_Male.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Rad_Male.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rad_Male.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Rad_Male.Location = New System.Drawing.Point(91, 29)
        Me.Rad_Male.Name = "Rad_Male"
        Me.Rad_Male.Size = New System.Drawing.Size(44, 16)
        Me.Rad_Male.TabIndex = 2
        Me.Rad_Male.TabStop = True
        Me.Rad_Male.Text = "Male"
        Me.ToolTip1.SetToolTip(Me.Rad_Male, "Check this button for Male pilots")
        Me.Rad_Male.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(150, 121)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(37, 13)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "Team:"
        '
        'Btn_Clear
        '
        Me.Btn_Clear.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Clear.ForeColor = System.Drawing.Color.DarkRed
        Me.Btn_Clear.Image = CType(resources.GetObject("Btn_Clear.Image"), System.Drawing.Image)
        Me.Btn_Clear.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_Clear.Location = New System.Drawing.Point(7, 292)
        Me.Btn_Clear.Name = "Btn_Clear"
        Me.Btn_Clear.Size = New System.Drawing.Size(20, 23)
        Me.Btn_Clear.TabIndex = 12
        Me.Btn_Clear.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Btn_Clear, "Clear any data in this edit area")
        Me.Btn_Clear.UseVisualStyleBackColor = True
        '
        'Combo_HC1
        '
        Me.Combo_HC1.BackColor = System.Drawing.Color.Honeydew
        Me.Combo_HC1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Combo_HC1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_HC1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Combo_HC1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo_HC1.Location = New System.Drawing.Point(78, 136)
        Me.Combo_HC1.MaxDropDownItems = 4
        Me.Combo_HC1.Name = "Combo_HC1"
        Me.Combo_HC1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Combo_HC1.Size = New System.Drawing.Size(50, 21)
        Me.Combo_HC1.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.Combo_HC1, resources.GetString("Combo_HC1.ToolTip"))
        '
        'TxtNameFirst
        '
        Me.TxtNameFirst.BackColor = System.Drawing.Color.Ivory
        Me.TxtNameFirst.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtNameFirst.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNameFirst.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtNameFirst.Location = New System.Drawing.Point(43, 49)
        Me.TxtNameFirst.MaxLength = 50
        Me.TxtNameFirst.Name = "TxtNameFirst"
        Me.TxtNameFirst.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtNameFirst.Size = New System.Drawing.Size(152, 20)
        Me.TxtNameFirst.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.TxtNameFirst, "The Pilots first name in the format Abbbbb")
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(9, 165)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(51, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "A/c type:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(7, 30)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(64, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Pilots name:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(12, 120)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(36, 13)
        Me.Label9.TabIndex = 12
        Me.Label9.Text = "Level:"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(168, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(58, 167)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(65, 12)
        Me.Label17.TabIndex = 12
        Me.Label17.Text = "Select or Enter"
        '
        'Lab_ACcopy
        '
        Me.Lab_ACcopy.AutoSize = True
        Me.Lab_ACcopy.BackColor = System.Drawing.Color.Transparent
        Me.Lab_ACcopy.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lab_ACcopy.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_ACcopy.ForeColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(168, Byte), Integer))
        Me.Lab_ACcopy.Location = New System.Drawing.Point(89, 264)
        Me.Lab_ACcopy.Name = "Lab_ACcopy"
        Me.Lab_ACcopy.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lab_ACcopy.Size = New System.Drawing.Size(96, 12)
        Me.Lab_ACcopy.TabIndex = 12
        Me.Lab_ACcopy.Text = "A/c type + Reg'n mark"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(82, 120)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(40, 13)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "Status:"
        '
        'Txt_Chapter
        '
        Me.Txt_Chapter.BackColor = System.Drawing.Color.Ivory
        Me.Txt_Chapter.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Chapter.Location = New System.Drawing.Point(136, 95)
        Me.Txt_Chapter.MaxLength = 8
        Me.Txt_Chapter.Name = "Txt_Chapter"
        Me.Txt_Chapter.Size = New System.Drawing.Size(61, 20)
        Me.Txt_Chapter.TabIndex = 18
        Me.Txt_Chapter.Text = "12345678"
        Me.ToolTip1.SetToolTip(Me.Txt_Chapter, "Members' Chapter or Region")
        '
        'Txt_MemNo
        '
        Me.Txt_MemNo.BackColor = System.Drawing.Color.Ivory
        Me.Txt_MemNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_MemNo.Location = New System.Drawing.Point(42, 95)
        Me.Txt_MemNo.MaxLength = 6
        Me.Txt_MemNo.Name = "Txt_MemNo"
        Me.Txt_MemNo.Size = New System.Drawing.Size(46, 20)
        Me.Txt_MemNo.TabIndex = 17
        Me.Txt_MemNo.Text = "123456"
        Me.ToolTip1.SetToolTip(Me.Txt_MemNo, "Membership number")
        '
        'Combo_HC2
        '
        Me.Combo_HC2.BackColor = System.Drawing.Color.Honeydew
        Me.Combo_HC2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Combo_HC2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_HC2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Combo_HC2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo_HC2.Location = New System.Drawing.Point(152, 48)
        Me.Combo_HC2.MaxDropDownItems = 12
        Me.Combo_HC2.Name = "Combo_HC2"
        Me.Combo_HC2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Combo_HC2.Size = New System.Drawing.Size(45, 21)
        Me.Combo_HC2.TabIndex = 16
        Me.ToolTip1.SetToolTip(Me.Combo_HC2, resources.GetString("Combo_HC2.ToolTip"))
        '
        'ComboLev2
        '
        Me.ComboLev2.BackColor = System.Drawing.Color.Honeydew
        Me.ComboLev2.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboLev2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboLev2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboLev2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboLev2.Location = New System.Drawing.Point(51, 48)
        Me.ComboLev2.MaxDropDownItems = 12
        Me.ComboLev2.Name = "ComboLev2"
        Me.ComboLev2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboLev2.Size = New System.Drawing.Size(45, 21)
        Me.ComboLev2.TabIndex = 15
        Me.ToolTip1.SetToolTip(Me.ComboLev2, "Optional second flying Level for this Pilot")
        '
        'Lab_Memb
        '
        Me.Lab_Memb.AutoSize = True
        Me.Lab_Memb.BackColor = System.Drawing.Color.Transparent
        Me.Lab_Memb.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lab_Memb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_Memb.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_Memb.Location = New System.Drawing.Point(6, 98)
        Me.Lab_Memb.Name = "Lab_Memb"
        Me.Lab_Memb.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lab_Memb.Size = New System.Drawing.Size(39, 13)
        Me.Lab_Memb.TabIndex = 12
        Me.Lab_Memb.Text = "Memb:"
        '
        'Lab_ChapterOrLicence
        '
        Me.Lab_ChapterOrLicence.AutoSize = True
        Me.Lab_ChapterOrLicence.BackColor = System.Drawing.Color.Transparent
        Me.Lab_ChapterOrLicence.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lab_ChapterOrLicence.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_ChapterOrLicence.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_ChapterOrLicence.Location = New System.Drawing.Point(91, 98)
        Me.Lab_ChapterOrLicence.Name = "Lab_ChapterOrLicence"
        Me.Lab_ChapterOrLicence.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lab_ChapterOrLicence.Size = New System.Drawing.Size(47, 13)
        Me.Lab_ChapterOrLicence.TabIndex = 12
        Me.Lab_ChapterOrLicence.Text = "Chapter:"
        '
        'TxtNameLast
        '
        Me.TxtNameLast.BackColor = System.Drawing.Color.Ivory
        Me.TxtNameLast.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtNameLast.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNameLast.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtNameLast.Location = New System.Drawing.Point(43, 72)
        Me.TxtNameLast.MaxLength = 60
        Me.TxtNameLast.Name = "TxtNameLast"
        Me.TxtNameLast.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtNameLast.Size = New System.Drawing.Size(152, 20)
        Me.TxtNameLast.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.TxtNameLast, "The Pilots last name in the format Xyyyyy")
        '
        'Check_Junior
        '
        Me.Check_Junior.AutoSize = True
        Me.Check_Junior.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Check_Junior.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check_Junior.Location = New System.Drawing.Point(85, 98)
        Me.Check_Junior.Name = "Check_Junior"
        Me.Check_Junior.Size = New System.Drawing.Size(49, 16)
        Me.Check_Junior.TabIndex = 584
        Me.Check_Junior.Text = "Junior"
        Me.ToolTip1.SetToolTip(Me.Check_Junior, "Tick this box if the pilot" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "is classified as a Junior")
        Me.Check_Junior.UseVisualStyleBackColor = True
        '
        'Lab_Lev2
        '
        Me.Lab_Lev2.AutoSize = True
        Me.Lab_Lev2.BackColor = System.Drawing.Color.Transparent
        Me.Lab_Lev2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lab_Lev2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_Lev2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_Lev2.Location = New System.Drawing.Point(6, 51)
        Me.Lab_Lev2.Name = "Lab_Lev2"
        Me.Lab_Lev2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lab_Lev2.Size = New System.Drawing.Size(45, 13)
        Me.Lab_Lev2.TabIndex = 12
        Me.Lab_Lev2.Text = "Level-2:"
        '
        'Lab_Status2
        '
        Me.Lab_Status2.AutoSize = True
        Me.Lab_Status2.BackColor = System.Drawing.Color.Transparent
        Me.Lab_Status2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lab_Status2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_Status2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_Status2.Location = New System.Drawing.Point(102, 51)
        Me.Lab_Status2.Name = "Lab_Status2"
        Me.Lab_Status2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lab_Status2.Size = New System.Drawing.Size(49, 13)
        Me.Lab_Status2.TabIndex = 12
        Me.Lab_Status2.Text = "Status-2:"
        '
        'Lab_Lev2info
        '
        Me.Lab_Lev2info.AutoSize = True
        Me.Lab_Lev2info.BackColor = System.Drawing.Color.Transparent
        Me.Lab_Lev2info.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lab_Lev2info.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_Lev2info.ForeColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(168, Byte), Integer))
        Me.Lab_Lev2info.Location = New System.Drawing.Point(6, 29)
        Me.Lab_Lev2info.Name = "Lab_Lev2info"
        Me.Lab_Lev2info.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lab_Lev2info.Size = New System.Drawing.Size(193, 12)
        Me.Lab_Lev2info.TabIndex = 6
        Me.Lab_Lev2info.Text = "For pilots flying in a second Level or Category:"
        '
        'LstV_Reg
        '
        Me.LstV_Reg.BackColor = System.Drawing.Color.Ivory
        Me.LstV_Reg.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LstV_Reg.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.PilotNum, Me.Sex, Me.PilotName, Me.Junior, Me.Rookie, Me.MemNo, Me.Chapter, Me.ACtype, Me.ACreg, Me.MultiRef, Me.Lev1, Me.HorsConc1, Me.Lev2, Me.HorsConc2, Me.Team, Me.Active, Me.Pcode, Me.OnlineSheet})
        Me.LstV_Reg.ContextMenuStrip = Me.CtxMenuStrip_Levels
        Me.LstV_Reg.FullRowSelect = True
        Me.LstV_Reg.GridLines = True
        Me.LstV_Reg.HideSelection = False
        Me.LstV_Reg.LabelWrap = False
        Me.LstV_Reg.Location = New System.Drawing.Point(216, 26)
        Me.LstV_Reg.Name = "LstV_Reg"
        Me.LstV_Reg.Size = New System.Drawing.Size(1077, 481)
        Me.LstV_Reg.TabIndex = 107
        Me.LstV_Reg.UseCompatibleStateImageBehavior = False
        Me.LstV_Reg.View = System.Windows.Forms.View.Details
        '
        'PilotNum
        '
        Me.PilotNum.Text = " №"
        Me.PilotNum.Width = 38
        '
        'Sex
        '
        Me.Sex.Text = "Sex"
        Me.Sex.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Sex.Width = 40
        '
        'PilotName
        '
        Me.PilotName.Text = "Pilots name"
        Me.PilotName.Width = 156
        '
        'Junior
        '
        Me.Junior.Text = "Junr"
        Me.Junior.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Junior.Width = 44
        '
        'Rookie
        '
        Me.Rookie.Text = "Rook"
        Me.Rookie.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Rookie.Width = 44
        '
        'MemNo
        '
        Me.MemNo.Text = "Mem.№"
        Me.MemNo.Width = 64
        '
        'Chapter
        '
        Me.Chapter.Text = "Chapter"
        Me.Chapter.Width = 64
        '
        'ACtype
        '
        Me.ACtype.Text = "A/c type"
        Me.ACtype.Width = 84
        '
        'ACreg
        '
        Me.ACreg.Text = "A/c reg"
        Me.ACreg.Width = 79
        '
        'MultiRef
        '
        Me.MultiRef.Text = "Multi"
        Me.MultiRef.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.MultiRef.Width = 40
        '
        'Lev1
        '
        Me.Lev1.Text = "Level-1"
        Me.Lev1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Lev1.Width = 63
        '
        'HorsConc1
        '
        Me.HorsConc1.Text = "Status-1"
        Me.HorsConc1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.HorsConc1.Width = 54
        '
        'Lev2
        '
        Me.Lev2.Text = "Level-2"
        Me.Lev2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Lev2.Width = 63
        '
        'HorsConc2
        '
        Me.HorsConc2.Text = "Status-2"
        Me.HorsConc2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.HorsConc2.Width = 54
        '
        'Team
        '
        Me.Team.Text = "Team"
        Me.Team.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Team.Width = 40
        '
        'Active
        '
        Me.Active.Text = "Active"
        Me.Active.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Active.Width = 47
        '
        'Pcode
        '
        Me.Pcode.Text = "ID №"
        Me.Pcode.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Pcode.Width = 47
        '
        'OnlineSheet
        '
        Me.OnlineSheet.Text = "@"
        Me.OnlineSheet.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.OnlineSheet.Width = 38
        '
        'CtxMenuStrip_Levels
        '
        Me.CtxMenuStrip_Levels.Name = "ContextMenuStrip_Levels"
        Me.CtxMenuStrip_Levels.ShowImageMargin = False
        Me.CtxMenuStrip_Levels.Size = New System.Drawing.Size(36, 4)
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'CtxMenuStrip_Main
        '
        Me.CtxMenuStrip_Main.BackColor = System.Drawing.Color.Honeydew
        Me.CtxMenuStrip_Main.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CtxMenuStrip_Main.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStrip_Preview, Me.ToolStrip_Print, Me.ToolStrip_PrintDialog, Me.ToolStripSeparator14, Me.ToolStripMenuItemCSV, Me.ToolStripMenuItemWebPage, Me.ToolStripSeparator10, Me.ToolStripLogo, Me.PrintPageSizeAndMargins, Me.Toolstrip_ACROimport, Me.ToolStrip_CSVimport, Me.ToolStripSeparator7, Me.ToolStrip_ShowJunior, Me.ToolStrip_ShowRookie, Me.ToolStrip_ShowMemChap, Me.ToolStrip_ShowLevel2, Me.ToolStrip_ShowBcNum, Me.ToolStrip_OnlineScoreSheet, Me.ToolStripSeparator11, Me.ToolStrip_FlipActive, Me.ToolStrip_FlipWebScoreSheetStatus, Me.ToolStripSeparator1, Me.ToolStrip_Flags, Me.Toolstrip_Highlight, Me.ToolStrip_PilotNum, Me.ToolStrip_ActInclude, Me.ToolStripSeparator6, Me.HelpSystemToolStripMenuItem, Me.UserOptionsToolStripMenuItem, Me.ToolStrip_ScoreAdjustment, Me.ToolStripSeparator3, Me.Ctx_CloseForm})
        Me.CtxMenuStrip_Main.Name = "ContextMenuStrip1"
        Me.CtxMenuStrip_Main.ShowImageMargin = False
        Me.CtxMenuStrip_Main.Size = New System.Drawing.Size(289, 596)
        '
        'ToolStrip_Preview
        '
        Me.ToolStrip_Preview.Name = "ToolStrip_Preview"
        Me.ToolStrip_Preview.Size = New System.Drawing.Size(288, 22)
        Me.ToolStrip_Preview.Text = "Preview                                      Ctrl + W"
        '
        'ToolStrip_Print
        '
        Me.ToolStrip_Print.Name = "ToolStrip_Print"
        Me.ToolStrip_Print.Size = New System.Drawing.Size(288, 22)
        Me.ToolStrip_Print.Text = "Print                                            Ctrl + P"
        '
        'ToolStrip_PrintDialog
        '
        Me.ToolStrip_PrintDialog.Name = "ToolStrip_PrintDialog"
        Me.ToolStrip_PrintDialog.Size = New System.Drawing.Size(288, 22)
        Me.ToolStrip_PrintDialog.Text = "Print dialog                                  Ctrl + D"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(285, 6)
        '
        'ToolStripMenuItemCSV
        '
        Me.ToolStripMenuItemCSV.Name = "ToolStripMenuItemCSV"
        Me.ToolStripMenuItemCSV.Size = New System.Drawing.Size(288, 22)
        Me.ToolStripMenuItemCSV.Text = "Make a CSV file for use in Excel"
        '
        'ToolStripMenuItemWebPage
        '
        Me.ToolStripMenuItemWebPage.Name = "ToolStripMenuItemWebPage"
        Me.ToolStripMenuItemWebPage.Size = New System.Drawing.Size(288, 22)
        Me.ToolStripMenuItemWebPage.Text = "Make a web page of registered Pilots"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(285, 6)
        '
        'ToolStripLogo
        '
        Me.ToolStripLogo.Name = "ToolStripLogo"
        Me.ToolStripLogo.Size = New System.Drawing.Size(288, 22)
        Me.ToolStripLogo.Text = "Logo control"
        '
        'PrintPageSizeAndMargins
        '
        Me.PrintPageSizeAndMargins.Name = "PrintPageSizeAndMargins"
        Me.PrintPageSizeAndMargins.Size = New System.Drawing.Size(288, 22)
        Me.PrintPageSizeAndMargins.Text = "Print page size and margins"
        '
        'Toolstrip_ACROimport
        '
        Me.Toolstrip_ACROimport.Name = "Toolstrip_ACROimport"
        Me.Toolstrip_ACROimport.Size = New System.Drawing.Size(288, 22)
        Me.Toolstrip_ACROimport.Text = "Import Pilots from another Contest file"
        '
        'ToolStrip_CSVimport
        '
        Me.ToolStrip_CSVimport.Name = "ToolStrip_CSVimport"
        Me.ToolStrip_CSVimport.Size = New System.Drawing.Size(288, 22)
        Me.ToolStrip_CSVimport.Text = "Import Pilots from an Excel CSV file"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(285, 6)
        '
        'ToolStrip_ShowJunior
        '
        Me.ToolStrip_ShowJunior.ForeColor = System.Drawing.Color.DarkBlue
        Me.ToolStrip_ShowJunior.Name = "ToolStrip_ShowJunior"
        Me.ToolStrip_ShowJunior.Size = New System.Drawing.Size(288, 22)
        Me.ToolStrip_ShowJunior.Text = "Junior pilot status - click to hide"
        '
        'ToolStrip_ShowRookie
        '
        Me.ToolStrip_ShowRookie.ForeColor = System.Drawing.Color.DarkBlue
        Me.ToolStrip_ShowRookie.Name = "ToolStrip_ShowRookie"
        Me.ToolStrip_ShowRookie.Size = New System.Drawing.Size(288, 22)
        Me.ToolStrip_ShowRookie.Text = "Rookie pilot status - click to hide"
        '
        'ToolStrip_ShowMemChap
        '
        Me.ToolStrip_ShowMemChap.CheckOnClick = True
        Me.ToolStrip_ShowMemChap.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStrip_ShowMemChap.ForeColor = System.Drawing.Color.DarkBlue
        Me.ToolStrip_ShowMemChap.Name = "ToolStrip_ShowMemChap"
        Me.ToolStrip_ShowMemChap.Size = New System.Drawing.Size(288, 22)
        Me.ToolStrip_ShowMemChap.Text = "Membership and Chapter details - click to Hide"
        '
        'ToolStrip_ShowLevel2
        '
        Me.ToolStrip_ShowLevel2.CheckOnClick = True
        Me.ToolStrip_ShowLevel2.ForeColor = System.Drawing.Color.DarkBlue
        Me.ToolStrip_ShowLevel2.Name = "ToolStrip_ShowLevel2"
        Me.ToolStrip_ShowLevel2.Size = New System.Drawing.Size(288, 22)
        Me.ToolStrip_ShowLevel2.Text = "Second flying Level and Status - click to Hide"
        '
        'ToolStrip_ShowBcNum
        '
        Me.ToolStrip_ShowBcNum.CheckOnClick = True
        Me.ToolStrip_ShowBcNum.ForeColor = System.Drawing.Color.DarkBlue
        Me.ToolStrip_ShowBcNum.Name = "ToolStrip_ShowBcNum"
        Me.ToolStrip_ShowBcNum.Size = New System.Drawing.Size(288, 22)
        Me.ToolStrip_ShowBcNum.Text = "Pilots ID code № for Judging Sheets - click to Hide"
        Me.ToolStrip_ShowBcNum.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        'ToolStrip_OnlineScoreSheet
        '
        Me.ToolStrip_OnlineScoreSheet.ForeColor = System.Drawing.Color.DarkBlue
        Me.ToolStrip_OnlineScoreSheet.Name = "ToolStrip_OnlineScoreSheet"
        Me.ToolStrip_OnlineScoreSheet.Size = New System.Drawing.Size(288, 22)
        Me.ToolStrip_OnlineScoreSheet.Text = "Pilots online score-sheet status - click to Show"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(285, 6)
        '
        'ToolStrip_FlipActive
        '
        Me.ToolStrip_FlipActive.Name = "ToolStrip_FlipActive"
        Me.ToolStrip_FlipActive.Size = New System.Drawing.Size(288, 22)
        Me.ToolStrip_FlipActive.Text = "Reverse the Active status of selected Pilots"
        '
        'ToolStrip_FlipWebScoreSheetStatus
        '
        Me.ToolStrip_FlipWebScoreSheetStatus.Name = "ToolStrip_FlipWebScoreSheetStatus"
        Me.ToolStrip_FlipWebScoreSheetStatus.Size = New System.Drawing.Size(288, 22)
        Me.ToolStrip_FlipWebScoreSheetStatus.Text = "Reverse web score-sheet status of selected pilots"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(285, 6)
        '
        'ToolStrip_Flags
        '
        Me.ToolStrip_Flags.Name = "ToolStrip_Flags"
        Me.ToolStrip_Flags.Size = New System.Drawing.Size(288, 22)
        Me.ToolStrip_Flags.Text = "Team flags on - click to turn off"
        '
        'Toolstrip_Highlight
        '
        Me.Toolstrip_Highlight.Name = "Toolstrip_Highlight"
        Me.Toolstrip_Highlight.Size = New System.Drawing.Size(288, 22)
        Me.Toolstrip_Highlight.Text = "Print highlighter on - click to turn off"
        '
        'ToolStrip_PilotNum
        '
        Me.ToolStrip_PilotNum.Name = "ToolStrip_PilotNum"
        Me.ToolStrip_PilotNum.Size = New System.Drawing.Size(288, 22)
        Me.ToolStrip_PilotNum.Text = "Pilot number included in Output - click to exclude"
        '
        'ToolStrip_ActInclude
        '
        Me.ToolStrip_ActInclude.Checked = True
        Me.ToolStrip_ActInclude.CheckOnClick = True
        Me.ToolStrip_ActInclude.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ToolStrip_ActInclude.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip_ActInclude.Name = "ToolStrip_ActInclude"
        Me.ToolStrip_ActInclude.Size = New System.Drawing.Size(288, 22)
        Me.ToolStrip_ActInclude.Text = "Only ""Active"" pilots in Output - click to change"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(285, 6)
        '
        'HelpSystemToolStripMenuItem
        '
        Me.HelpSystemToolStripMenuItem.Name = "HelpSystemToolStripMenuItem"
        Me.HelpSystemToolStripMenuItem.Size = New System.Drawing.Size(288, 22)
        Me.HelpSystemToolStripMenuItem.Text = "Instructions for this form"
        '
        'UserOptionsToolStripMenuItem
        '
        Me.UserOptionsToolStripMenuItem.Name = "UserOptionsToolStripMenuItem"
        Me.UserOptionsToolStripMenuItem.Size = New System.Drawing.Size(288, 22)
        Me.UserOptionsToolStripMenuItem.Text = "Settings and Defaults in this Contest file"
        '
        'ToolStrip_ScoreAdjustment
        '
        Me.ToolStrip_ScoreAdjustment.BackColor = System.Drawing.Color.MistyRose
        Me.ToolStrip_ScoreAdjustment.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip_ScoreAdjustment.Name = "ToolStrip_ScoreAdjustment"
        Me.ToolStrip_ScoreAdjustment.Size = New System.Drawing.Size(288, 22)
        Me.ToolStrip_ScoreAdjustment.Text = "Non-CIVA Score Adjustment"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(285, 6)
        '
        'Ctx_CloseForm
        '
        Me.Ctx_CloseForm.Name = "Ctx_CloseForm"
        Me.Ctx_CloseForm.Size = New System.Drawing.Size(288, 22)
        Me.Ctx_CloseForm.Text = "Close the Form"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.MenuStrip1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DisplayToolStripMenuItem, Me.UtilitiesToolStripMenuItem, Me.OutputToolStripMenuItem, Me.SortingToolStripMenuItem, Me.Menu_Info})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1301, 24)
        Me.MenuStrip1.TabIndex = 534
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'DisplayToolStripMenuItem
        '
        Me.DisplayToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_Junior, Me.Menu_Rookie, Me.Menu_Level2, Me.Menu_MemChap, Me.Menu_ShowBcNum, Me.Menu_OnlineScoreSheet})
        Me.DisplayToolStripMenuItem.Image = CType(resources.GetObject("DisplayToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DisplayToolStripMenuItem.Name = "DisplayToolStripMenuItem"
        Me.DisplayToolStripMenuItem.Size = New System.Drawing.Size(75, 20)
        Me.DisplayToolStripMenuItem.Text = "Columns"
        '
        'Menu_Junior
        '
        Me.Menu_Junior.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Menu_Junior.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Menu_Junior.Name = "Menu_Junior"
        Me.Menu_Junior.Size = New System.Drawing.Size(293, 22)
        Me.Menu_Junior.Text = "Junior pilot status - click to hide"
        Me.Menu_Junior.ToolTipText = "Display or Hide a column" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "for Junior pilot status"
        '
        'Menu_Rookie
        '
        Me.Menu_Rookie.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Menu_Rookie.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Menu_Rookie.Name = "Menu_Rookie"
        Me.Menu_Rookie.Size = New System.Drawing.Size(293, 22)
        Me.Menu_Rookie.Text = "Rookie pilot status - click to hide"
        Me.Menu_Rookie.ToolTipText = "Display or Hide a column" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "for Rookie pilot status"
        '
        'Menu_Level2
        '
        Me.Menu_Level2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Menu_Level2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Menu_Level2.Name = "Menu_Level2"
        Me.Menu_Level2.Size = New System.Drawing.Size(293, 22)
        Me.Menu_Level2.Text = "Second flying Level and Status - click to Hide"
        Me.Menu_Level2.ToolTipText = "Display or Hide a column" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "for a second Flying Level"
        '
        'Menu_MemChap
        '
        Me.Menu_MemChap.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Menu_MemChap.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Menu_MemChap.Name = "Menu_MemChap"
        Me.Menu_MemChap.Size = New System.Drawing.Size(293, 22)
        Me.Menu_MemChap.Text = "Membership and Chapter details - click to Hide"
        Me.Menu_MemChap.ToolTipText = "Display or Hide a column" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "for Pilot's Chapter details"
        '
        'Menu_ShowBcNum
        '
        Me.Menu_ShowBcNum.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Menu_ShowBcNum.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Menu_ShowBcNum.Name = "Menu_ShowBcNum"
        Me.Menu_ShowBcNum.Size = New System.Drawing.Size(293, 22)
        Me.Menu_ShowBcNum.Text = "Pilots ID № for Judging Sheets - click to Hide"
        Me.Menu_ShowBcNum.ToolTipText = "Display or Hide a column with a" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "hidden ID number to be printed" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "on Judging Sheets for each Pilot"
        '
        'Menu_OnlineScoreSheet
        '
        Me.Menu_OnlineScoreSheet.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Menu_OnlineScoreSheet.Name = "Menu_OnlineScoreSheet"
        Me.Menu_OnlineScoreSheet.Size = New System.Drawing.Size(293, 22)
        Me.Menu_OnlineScoreSheet.Text = "Pilots online score-sheet status - click to Show"
        '
        'UtilitiesToolStripMenuItem
        '
        Me.UtilitiesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.Menu_ACROimport, Me.Menu_ManageCSVimport, Me.ToolStripSeparator9, Me.Menu_ClearSelections, Me.Menu_ActiveReverse, Me.ToolStripSeparator13, Me.Menu_Photo, Me.Menu_TitleEdit, Me.Menu_Defaults})
        Me.UtilitiesToolStripMenuItem.Image = My.Resources.Resources.menu_toolbox1
        Me.UtilitiesToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.UtilitiesToolStripMenuItem.Name = "UtilitiesToolStripMenuItem"
        Me.UtilitiesToolStripMenuItem.Size = New System.Drawing.Size(72, 20)
        Me.UtilitiesToolStripMenuItem.Text = "Toolbox"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Enabled = False
        Me.ToolStripMenuItem1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(299, 22)
        Me.ToolStripMenuItem1.Text = "Access to 2nd Level and Status, other fields"
        '
        'Menu_ACROimport
        '
        Me.Menu_ACROimport.Image = CType(resources.GetObject("Menu_ACROimport.Image"), System.Drawing.Image)
        Me.Menu_ACROimport.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Menu_ACROimport.Name = "Menu_ACROimport"
        Me.Menu_ACROimport.Size = New System.Drawing.Size(299, 22)
        Me.Menu_ACROimport.Text = "Import:      Pilots from another DRARATIA Contest file"
        Me.Menu_ACROimport.ToolTipText = "Open another DRARATIA file" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "and Import some Pilots"
        '
        'Menu_ManageCSVimport
        '
        Me.Menu_ManageCSVimport.Name = "Menu_ManageCSVimport"
        Me.Menu_ManageCSVimport.Size = New System.Drawing.Size(299, 22)
        Me.Menu_ManageCSVimport.Text = "  . . .          Pilots from an Excel CSV file"
        Me.Menu_ManageCSVimport.ToolTipText = "Open an Excel CSV file" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "and Import some Pilots" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(296, 6)
        '
        'Menu_ClearSelections
        '
        Me.Menu_ClearSelections.Image = CType(resources.GetObject("Menu_ClearSelections.Image"), System.Drawing.Image)
        Me.Menu_ClearSelections.Name = "Menu_ClearSelections"
        Me.Menu_ClearSelections.Size = New System.Drawing.Size(299, 22)
        Me.Menu_ClearSelections.Text = "Clear all selections"
        '
        'Menu_ActiveReverse
        '
        Me.Menu_ActiveReverse.Image = CType(resources.GetObject("Menu_ActiveReverse.Image"), System.Drawing.Image)
        Me.Menu_ActiveReverse.Name = "Menu_ActiveReverse"
        Me.Menu_ActiveReverse.Size = New System.Drawing.Size(299, 22)
        Me.Menu_ActiveReverse.Text = "Reverse the Active status of selected Pilots"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(296, 6)
        '
        'Menu_Photo
        '
        Me.Menu_Photo.Image = CType(resources.GetObject("Menu_Photo.Image"), System.Drawing.Image)
        Me.Menu_Photo.Name = "Menu_Photo"
        Me.Menu_Photo.Size = New System.Drawing.Size(299, 22)
        Me.Menu_Photo.Text = "Open the DRARATIA Photo Manager"
        '
        'Menu_TitleEdit
        '
        Me.Menu_TitleEdit.Name = "Menu_TitleEdit"
        Me.Menu_TitleEdit.Size = New System.Drawing.Size(299, 22)
        Me.Menu_TitleEdit.Text = "Change the Output title editing (set in code)"
        '
        'Menu_Defaults
        '
        Me.Menu_Defaults.Image = CType(resources.GetObject("Menu_Defaults.Image"), System.Drawing.Image)
        Me.Menu_Defaults.Name = "Menu_Defaults"
        Me.Menu_Defaults.Size = New System.Drawing.Size(299, 22)
        Me.Menu_Defaults.Text = "Settings and Defaults in this Contest file"
        '
        'OutputToolStripMenuItem
        '
        Me.OutputToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_Preview, Me.Menu_Print, Me.Menu_Dialog, Me.ToolStripSeparator12, Me.Menu_CSV, Me.Menu_WebPage, Me.ToolStripSeparator2, Me.Menu_Logo, Me.Menu_Margins, Me.ToolStripSeparator8, Me.Menu_Flags, Me.Menu_Highlight, Me.Menu_ActiveOut, Me.Menu_PilotNo})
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
        Me.Menu_Preview.Size = New System.Drawing.Size(327, 22)
        Me.Menu_Preview.Text = "Preview                             Ctrl + W"
        '
        'Menu_Print
        '
        Me.Menu_Print.Image = CType(resources.GetObject("Menu_Print.Image"), System.Drawing.Image)
        Me.Menu_Print.Name = "Menu_Print"
        Me.Menu_Print.Size = New System.Drawing.Size(327, 22)
        Me.Menu_Print.Text = "Print                                   Ctrl + P"
        '
        'Menu_Dialog
        '
        Me.Menu_Dialog.Image = CType(resources.GetObject("Menu_Dialog.Image"), System.Drawing.Image)
        Me.Menu_Dialog.Name = "Menu_Dialog"
        Me.Menu_Dialog.Size = New System.Drawing.Size(327, 22)
        Me.Menu_Dialog.Text = "Print dialog                         Ctrl + D"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(324, 6)
        '
        'Menu_CSV
        '
        Me.Menu_CSV.Image = CType(resources.GetObject("Menu_CSV.Image"), System.Drawing.Image)
        Me.Menu_CSV.Name = "Menu_CSV"
        Me.Menu_CSV.Size = New System.Drawing.Size(327, 22)
        Me.Menu_CSV.Text = "Make a CSV file for use in Excel"
        '
        'Menu_WebPage
        '
        Me.Menu_WebPage.Image = CType(resources.GetObject("Menu_WebPage.Image"), System.Drawing.Image)
        Me.Menu_WebPage.Name = "Menu_WebPage"
        Me.Menu_WebPage.Size = New System.Drawing.Size(327, 22)
        Me.Menu_WebPage.Text = "Make a web page of registered Pilots"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(324, 6)
        '
        'Menu_Logo
        '
        Me.Menu_Logo.Image = CType(resources.GetObject("Menu_Logo.Image"), System.Drawing.Image)
        Me.Menu_Logo.Name = "Menu_Logo"
        Me.Menu_Logo.Size = New System.Drawing.Size(327, 22)
        Me.Menu_Logo.Text = "Logo control"
        '
        'Menu_Margins
        '
        Me.Menu_Margins.Image = CType(resources.GetObject("Menu_Margins.Image"), System.Drawing.Image)
        Me.Menu_Margins.Name = "Menu_Margins"
        Me.Menu_Margins.Size = New System.Drawing.Size(327, 22)
        Me.Menu_Margins.Text = "Print page size and margins"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(324, 6)
        '
        'Menu_Flags
        '
        Me.Menu_Flags.Name = "Menu_Flags"
        Me.Menu_Flags.Size = New System.Drawing.Size(327, 22)
        Me.Menu_Flags.Text = "Team flags on - click to turn off"
        '
        'Menu_Highlight
        '
        Me.Menu_Highlight.Name = "Menu_Highlight"
        Me.Menu_Highlight.Size = New System.Drawing.Size(327, 22)
        Me.Menu_Highlight.Text = "Print highlighter on - click to turn off"
        '
        'Menu_ActiveOut
        '
        Me.Menu_ActiveOut.Name = "Menu_ActiveOut"
        Me.Menu_ActiveOut.Size = New System.Drawing.Size(327, 22)
        Me.Menu_ActiveOut.Text = "Only ""Active"" pilots shown in Output - click to change"
        '
        'Menu_PilotNo
        '
        Me.Menu_PilotNo.Name = "Menu_PilotNo"
        Me.Menu_PilotNo.Size = New System.Drawing.Size(327, 22)
        Me.Menu_PilotNo.Text = "Pilot number included in Output - click to exclude"
        '
        'SortingToolStripMenuItem
        '
        Me.SortingToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_SortPnum, Me.Menu_SortMF, Me.Menu_SortPname, Me.Menu_SortJunior, Me.Menu_SortRookie, Me.Menu_SortMembNum, Me.Menu_SortChapter, Me.Menu_SortPlaneType, Me.Menu_SortPlaneReg, Me.Menu_SortMulti, Me.Menu_SortLevel1, Me.Menu_SortStatus1, Me.Menu_SortLevel2, Me.Menu_SortStatus2, Me.Menu_SortNation, Me.Menu_SortActive, Me.Menu_SortBC})
        Me.SortingToolStripMenuItem.Image = CType(resources.GetObject("SortingToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SortingToolStripMenuItem.Name = "SortingToolStripMenuItem"
        Me.SortingToolStripMenuItem.Size = New System.Drawing.Size(82, 20)
        Me.SortingToolStripMenuItem.Text = "Sorting by"
        '
        'Menu_SortPnum
        '
        Me.Menu_SortPnum.Name = "Menu_SortPnum"
        Me.Menu_SortPnum.Size = New System.Drawing.Size(162, 22)
        Me.Menu_SortPnum.Text = "Pilot number"
        '
        'Menu_SortMF
        '
        Me.Menu_SortMF.Name = "Menu_SortMF"
        Me.Menu_SortMF.Size = New System.Drawing.Size(162, 22)
        Me.Menu_SortMF.Text = "Male or Female"
        '
        'Menu_SortPname
        '
        Me.Menu_SortPname.Name = "Menu_SortPname"
        Me.Menu_SortPname.Size = New System.Drawing.Size(162, 22)
        Me.Menu_SortPname.Text = "Pilots Name"
        '
        'Menu_SortJunior
        '
        Me.Menu_SortJunior.Name = "Menu_SortJunior"
        Me.Menu_SortJunior.Size = New System.Drawing.Size(162, 22)
        Me.Menu_SortJunior.Text = "Junior"
        '
        'Menu_SortRookie
        '
        Me.Menu_SortRookie.Name = "Menu_SortRookie"
        Me.Menu_SortRookie.Size = New System.Drawing.Size(162, 22)
        Me.Menu_SortRookie.Text = "Rookie"
        '
        'Menu_SortMembNum
        '
        Me.Menu_SortMembNum.Name = "Menu_SortMembNum"
        Me.Menu_SortMembNum.Size = New System.Drawing.Size(162, 22)
        Me.Menu_SortMembNum.Text = "Membership No."
        '
        'Menu_SortChapter
        '
        Me.Menu_SortChapter.Name = "Menu_SortChapter"
        Me.Menu_SortChapter.Size = New System.Drawing.Size(162, 22)
        Me.Menu_SortChapter.Text = "Chapter Identity"
        '
        'Menu_SortPlaneType
        '
        Me.Menu_SortPlaneType.Name = "Menu_SortPlaneType"
        Me.Menu_SortPlaneType.Size = New System.Drawing.Size(162, 22)
        Me.Menu_SortPlaneType.Text = "Aeroplane Type"
        '
        'Menu_SortPlaneReg
        '
        Me.Menu_SortPlaneReg.Name = "Menu_SortPlaneReg"
        Me.Menu_SortPlaneReg.Size = New System.Drawing.Size(162, 22)
        Me.Menu_SortPlaneReg.Text = "Aeroplane Reg'n"
        '
        'Menu_SortMulti
        '
        Me.Menu_SortMulti.Name = "Menu_SortMulti"
        Me.Menu_SortMulti.Size = New System.Drawing.Size(162, 22)
        Me.Menu_SortMulti.Text = "Multi ref. A, B, C ..."
        '
        'Menu_SortLevel1
        '
        Me.Menu_SortLevel1.Name = "Menu_SortLevel1"
        Me.Menu_SortLevel1.Size = New System.Drawing.Size(162, 22)
        Me.Menu_SortLevel1.Text = "Pilots Level 1"
        '
        'Menu_SortStatus1
        '
        Me.Menu_SortStatus1.Name = "Menu_SortStatus1"
        Me.Menu_SortStatus1.Size = New System.Drawing.Size(162, 22)
        Me.Menu_SortStatus1.Text = "Pilots Status 1"
        '
        'Menu_SortLevel2
        '
        Me.Menu_SortLevel2.Name = "Menu_SortLevel2"
        Me.Menu_SortLevel2.Size = New System.Drawing.Size(162, 22)
        Me.Menu_SortLevel2.Text = "Pilots Level 2"
        '
        'Menu_SortStatus2
        '
        Me.Menu_SortStatus2.Name = "Menu_SortStatus2"
        Me.Menu_SortStatus2.Size = New System.Drawing.Size(162, 22)
        Me.Menu_SortStatus2.Text = "Pilots Status 2"
        '
        'Menu_SortNation
        '
        Me.Menu_SortNation.Name = "Menu_SortNation"
        Me.Menu_SortNation.Size = New System.Drawing.Size(162, 22)
        Me.Menu_SortNation.Text = "Pilots Nationality"
        '
        'Menu_SortActive
        '
        Me.Menu_SortActive.Name = "Menu_SortActive"
        Me.Menu_SortActive.Size = New System.Drawing.Size(162, 22)
        Me.Menu_SortActive.Text = "Active or not"
        '
        'Menu_SortBC
        '
        Me.Menu_SortBC.Name = "Menu_SortBC"
        Me.Menu_SortBC.Size = New System.Drawing.Size(162, 22)
        Me.Menu_SortBC.Text = "ID code №"
        '
        'Menu_Info
        '
        Me.Menu_Info.Image = My.Resources.Resources.menu_help1
        Me.Menu_Info.Name = "Menu_Info"
        Me.Menu_Info.Size = New System.Drawing.Size(57, 20)
        Me.Menu_Info.Text = "Help"
        '
        'Panel_MainFields
        '
        Me.Panel_MainFields.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel_MainFields.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_MainFields.Controls.Add(Me.Check_Rookie)
        Me.Panel_MainFields.Controls.Add(Me.Check_Junior)
        Me.Panel_MainFields.Controls.Add(Me.TxtNameLast)
        Me.Panel_MainFields.Controls.Add(Me.TxtNameFirst)
        Me.Panel_MainFields.Controls.Add(Me.Btn_Clear)
        Me.Panel_MainFields.Controls.Add(Me.Btn_Paste)
        Me.Panel_MainFields.Controls.Add(Me.HdrStrip_1)
        Me.Panel_MainFields.Controls.Add(Me.Btn_Copy)
        Me.Panel_MainFields.Controls.Add(Me.Label11)
        Me.Panel_MainFields.Controls.Add(Me.Label7)
        Me.Panel_MainFields.Controls.Add(Me.Label3)
        Me.Panel_MainFields.Controls.Add(Me.Btn_EditPilot)
        Me.Panel_MainFields.Controls.Add(Me.Label2)
        Me.Panel_MainFields.Controls.Add(Me.Chk_LevStat1)
        Me.Panel_MainFields.Controls.Add(Me.Label1)
        Me.Panel_MainFields.Controls.Add(Me.Lab_ACcopy)
        Me.Panel_MainFields.Controls.Add(Me.Combo_AcType)
        Me.Panel_MainFields.Controls.Add(Me.Label17)
        Me.Panel_MainFields.Controls.Add(Me.Btn_Register)
        Me.Panel_MainFields.Controls.Add(Me.Label9)
        Me.Panel_MainFields.Controls.Add(Me.ComboTeam)
        Me.Panel_MainFields.Controls.Add(Me.Label4)
        Me.Panel_MainFields.Controls.Add(Me.Rad_Female)
        Me.Panel_MainFields.Controls.Add(Me.TxtAircraftReg)
        Me.Panel_MainFields.Controls.Add(Me.Label6)
        Me.Panel_MainFields.Controls.Add(Me.ComboLev1)
        Me.Panel_MainFields.Controls.Add(Me.Rad_Male)
        Me.Panel_MainFields.Controls.Add(Me.Check_Active)
        Me.Panel_MainFields.Controls.Add(Me.Label5)
        Me.Panel_MainFields.Controls.Add(Me.Combo_HC1)
        Me.Panel_MainFields.Location = New System.Drawing.Point(6, 26)
        Me.Panel_MainFields.Name = "Panel_MainFields"
        Me.Panel_MainFields.Size = New System.Drawing.Size(204, 326)
        Me.Panel_MainFields.TabIndex = 535
        '
        'Check_Rookie
        '
        Me.Check_Rookie.AutoSize = True
        Me.Check_Rookie.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Check_Rookie.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check_Rookie.Location = New System.Drawing.Point(141, 98)
        Me.Check_Rookie.Name = "Check_Rookie"
        Me.Check_Rookie.Size = New System.Drawing.Size(53, 16)
        Me.Check_Rookie.TabIndex = 584
        Me.Check_Rookie.Text = "Rookie"
        Me.Check_Rookie.UseVisualStyleBackColor = True
        '
        'HdrStrip_1
        '
        Me.HdrStrip_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HdrStrip_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HdrStrip_1.ForeColor = System.Drawing.Color.White
        Me.HdrStrip_1.Location = New System.Drawing.Point(0, 0)
        Me.HdrStrip_1.Name = "HdrStrip_1"
        Me.HdrStrip_1.Size = New System.Drawing.Size(204, 23)
        Me.HdrStrip_1.TabIndex = 545
        Me.HdrStrip_1.Text = "  Add or edit Pilot Registrations:"
        Me.HdrStrip_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(13, 76)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(26, 12)
        Me.Label11.TabIndex = 2
        Me.Label11.Text = "Last:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(13, 53)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(27, 12)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "First:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(28, 291)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(68, 24)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Clear this panel" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  to start again"
        '
        'Panel_ExtraFields
        '
        Me.Panel_ExtraFields.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel_ExtraFields.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_ExtraFields.Controls.Add(Me.Combo_HC2)
        Me.Panel_ExtraFields.Controls.Add(Me.ComboLev2)
        Me.Panel_ExtraFields.Controls.Add(Me.Lab_Use)
        Me.Panel_ExtraFields.Controls.Add(Me.Rad_Licence)
        Me.Panel_ExtraFields.Controls.Add(Me.Rad_Chapter)
        Me.Panel_ExtraFields.Controls.Add(Me.Lab_MemChapInfo)
        Me.Panel_ExtraFields.Controls.Add(Me.Lab_Lev2info)
        Me.Panel_ExtraFields.Controls.Add(Me.Lab_Status2)
        Me.Panel_ExtraFields.Controls.Add(Me.Lab_Lev2)
        Me.Panel_ExtraFields.Controls.Add(Me.Txt_MemNo)
        Me.Panel_ExtraFields.Controls.Add(Me.HdrStrip_2)
        Me.Panel_ExtraFields.Controls.Add(Me.Txt_Chapter)
        Me.Panel_ExtraFields.Controls.Add(Me.Lab_Memb)
        Me.Panel_ExtraFields.Controls.Add(Me.Lab_ChapterOrLicence)
        Me.Panel_ExtraFields.Location = New System.Drawing.Point(6, 357)
        Me.Panel_ExtraFields.Name = "Panel_ExtraFields"
        Me.Panel_ExtraFields.Size = New System.Drawing.Size(204, 150)
        Me.Panel_ExtraFields.TabIndex = 536
        '
        'Lab_Use
        '
        Me.Lab_Use.AutoSize = True
        Me.Lab_Use.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_Use.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_Use.Location = New System.Drawing.Point(7, 122)
        Me.Lab_Use.Name = "Lab_Use"
        Me.Lab_Use.Size = New System.Drawing.Size(38, 13)
        Me.Lab_Use.TabIndex = 592
        Me.Lab_Use.Text = "Use ->"
        '
        'Rad_Licence
        '
        Me.Rad_Licence.AutoSize = True
        Me.Rad_Licence.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rad_Licence.Location = New System.Drawing.Point(131, 120)
        Me.Rad_Licence.Name = "Rad_Licence"
        Me.Rad_Licence.Size = New System.Drawing.Size(63, 17)
        Me.Rad_Licence.TabIndex = 594
        Me.Rad_Licence.TabStop = True
        Me.Rad_Licence.Text = "Licence"
        Me.Rad_Licence.UseVisualStyleBackColor = True
        '
        'Rad_Chapter
        '
        Me.Rad_Chapter.AutoSize = True
        Me.Rad_Chapter.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rad_Chapter.Location = New System.Drawing.Point(53, 120)
        Me.Rad_Chapter.Name = "Rad_Chapter"
        Me.Rad_Chapter.Size = New System.Drawing.Size(77, 17)
        Me.Rad_Chapter.TabIndex = 593
        Me.Rad_Chapter.TabStop = True
        Me.Rad_Chapter.Text = "Chapter, or"
        Me.Rad_Chapter.UseVisualStyleBackColor = True
        '
        'Lab_MemChapInfo
        '
        Me.Lab_MemChapInfo.AutoSize = True
        Me.Lab_MemChapInfo.BackColor = System.Drawing.Color.Transparent
        Me.Lab_MemChapInfo.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lab_MemChapInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_MemChapInfo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(168, Byte), Integer))
        Me.Lab_MemChapInfo.Location = New System.Drawing.Point(8, 77)
        Me.Lab_MemChapInfo.Name = "Lab_MemChapInfo"
        Me.Lab_MemChapInfo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lab_MemChapInfo.Size = New System.Drawing.Size(189, 12)
        Me.Lab_MemChapInfo.TabIndex = 6
        Me.Lab_MemChapInfo.Text = "For Membership and Chapter or Licence info:"
        '
        'HdrStrip_2
        '
        Me.HdrStrip_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HdrStrip_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HdrStrip_2.ForeColor = System.Drawing.Color.White
        Me.HdrStrip_2.Location = New System.Drawing.Point(0, 0)
        Me.HdrStrip_2.Name = "HdrStrip_2"
        Me.HdrStrip_2.Size = New System.Drawing.Size(204, 23)
        Me.HdrStrip_2.TabIndex = 545
        Me.HdrStrip_2.Text = "  Extra Pilot Registration Fields:"
        Me.HdrStrip_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Btn_CloseForm
        '
        Me.Btn_CloseForm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn_CloseForm.Image = CType(resources.GetObject("Btn_CloseForm.Image"), System.Drawing.Image)
        Me.Btn_CloseForm.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_CloseForm.Location = New System.Drawing.Point(6, 513)
        Me.Btn_CloseForm.Name = "Btn_CloseForm"
        Me.Btn_CloseForm.Size = New System.Drawing.Size(118, 23)
        Me.Btn_CloseForm.TabIndex = 21
        Me.Btn_CloseForm.Text = "Save • Stay / Exit"
        Me.Btn_CloseForm.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Btn_CloseForm.UseVisualStyleBackColor = True
        '
        'OutputList
        '
        Me.OutputList.AutoSize = False
        Me.OutputList.BackColor = System.Drawing.Color.Honeydew
        Me.OutputList.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OutputList.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Output_Preview, Me.Output_Print, Me.Output_Dialog, Me.ToolStripSeparator4, Me.OutputWeb, Me.OutputCSV})
        Me.OutputList.Name = "CtxMenuOutput"
        Me.OutputList.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.OutputList.Size = New System.Drawing.Size(183, 121)
        '
        'Output_Preview
        '
        Me.Output_Preview.Image = CType(resources.GetObject("Output_Preview.Image"), System.Drawing.Image)
        Me.Output_Preview.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Output_Preview.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Output_Preview.Name = "Output_Preview"
        Me.Output_Preview.Size = New System.Drawing.Size(180, 22)
        Me.Output_Preview.Text = "Preview          Ctrl + W"
        Me.Output_Preview.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Output_Print
        '
        Me.Output_Print.Image = My.Resources.Resources.btn_printer0
        Me.Output_Print.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Output_Print.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Output_Print.Name = "Output_Print"
        Me.Output_Print.Size = New System.Drawing.Size(180, 22)
        Me.Output_Print.Text = "Print                Ctrl + P"
        '
        'Output_Dialog
        '
        Me.Output_Dialog.Image = CType(resources.GetObject("Output_Dialog.Image"), System.Drawing.Image)
        Me.Output_Dialog.Name = "Output_Dialog"
        Me.Output_Dialog.Size = New System.Drawing.Size(180, 22)
        Me.Output_Dialog.Text = "Print dialog      Ctrl + D"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(179, 6)
        '
        'OutputWeb
        '
        Me.OutputWeb.ForeColor = System.Drawing.Color.MediumBlue
        Me.OutputWeb.Image = CType(resources.GetObject("OutputWeb.Image"), System.Drawing.Image)
        Me.OutputWeb.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.OutputWeb.Name = "OutputWeb"
        Me.OutputWeb.Size = New System.Drawing.Size(180, 22)
        Me.OutputWeb.Text = "Web HTML file"
        Me.OutputWeb.ToolTipText = "Makes an HTML file of the complete Pilots Register"
        '
        'OutputCSV
        '
        Me.OutputCSV.ForeColor = System.Drawing.Color.Purple
        Me.OutputCSV.Image = CType(resources.GetObject("OutputCSV.Image"), System.Drawing.Image)
        Me.OutputCSV.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.OutputCSV.Name = "OutputCSV"
        Me.OutputCSV.Size = New System.Drawing.Size(180, 22)
        Me.OutputCSV.Text = "Excel data file"
        Me.OutputCSV.ToolTipText = "Makes a ""delimited"" file suitable for use in Excel." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "It is normally filed in your DRARATIA 'w" &
    "orkfiles' folder"
        '
        'Btn_Output
        '
        Me.Btn_Output.ForeColor = System.Drawing.Color.DarkBlue
        Me.Btn_Output.Image = CType(resources.GetObject("Btn_Output.Image"), System.Drawing.Image)
        Me.Btn_Output.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_Output.Location = New System.Drawing.Point(129, 513)
        Me.Btn_Output.Name = "Btn_Output"
        Me.Btn_Output.Size = New System.Drawing.Size(81, 23)
        Me.Btn_Output.TabIndex = 580
        Me.Btn_Output.Text = "     Output ..."
        Me.Btn_Output.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_Output.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label10.Location = New System.Drawing.Point(418, 8)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(353, 13)
        Me.Label10.TabIndex = 581
        Me.Label10.Text = "Click the column title to sort by that column, click again to reverse the sort"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.InitialImage = Nothing
        Me.PictureBox1.Location = New System.Drawing.Point(523, 18)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(11, 13)
        Me.PictureBox1.TabIndex = 577
        Me.PictureBox1.TabStop = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(176, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(476, 17)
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
        Me.Lab_HeightExt.Location = New System.Drawing.Point(535, 17)
        Me.Lab_HeightExt.Name = "Lab_HeightExt"
        Me.Lab_HeightExt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lab_HeightExt.Size = New System.Drawing.Size(93, 12)
        Me.Lab_HeightExt.TabIndex = 575
        Me.Lab_HeightExt.Text = "to change form height"
        '
        'Pan_Footnotes
        '
        Me.Pan_Footnotes.Controls.Add(Me.Btn_ClearSelections)
        Me.Pan_Footnotes.Controls.Add(Me.PictureBox1)
        Me.Pan_Footnotes.Controls.Add(Me.Label8)
        Me.Pan_Footnotes.Controls.Add(Me.Lab_HeightExt)
        Me.Pan_Footnotes.Controls.Add(Me.Label12)
        Me.Pan_Footnotes.Location = New System.Drawing.Point(215, 511)
        Me.Pan_Footnotes.Name = "Pan_Footnotes"
        Me.Pan_Footnotes.Size = New System.Drawing.Size(642, 31)
        Me.Pan_Footnotes.TabIndex = 583
        '
        'Btn_ClearSelections
        '
        Me.Btn_ClearSelections.Location = New System.Drawing.Point(0, 3)
        Me.Btn_ClearSelections.Name = "Btn_ClearSelections"
        Me.Btn_ClearSelections.Size = New System.Drawing.Size(96, 23)
        Me.Btn_ClearSelections.TabIndex = 19
        Me.Btn_ClearSelections.Text = "Clear selections"
        Me.Btn_ClearSelections.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.DimGray
        Me.Label12.Location = New System.Drawing.Point(114, 8)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(200, 13)
        Me.Label12.TabIndex = 6
        Me.Label12.Text = "↑  Double-click a pilot to edit their data  ↑"
        '
        'SaveList
        '
        Me.SaveList.AutoSize = False
        Me.SaveList.BackColor = System.Drawing.Color.Honeydew
        Me.SaveList.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_SaveStay, Me.Menu_SaveExit, Me.ToolStripSeparator5, Me.Menu_DiscardExit})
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
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(163, 6)
        '
        'Menu_DiscardExit
        '
        Me.Menu_DiscardExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Menu_DiscardExit.Image = CType(resources.GetObject("Menu_DiscardExit.Image"), System.Drawing.Image)
        Me.Menu_DiscardExit.Name = "Menu_DiscardExit"
        Me.Menu_DiscardExit.Size = New System.Drawing.Size(195, 22)
        Me.Menu_DiscardExit.Text = "Discard changes and Exit"
        '
        'Frm_PilotRegister
        '
        Me.AcceptButton = Me.Btn_Register
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1301, 546)
        Me.ContextMenuStrip = Me.CtxMenuStrip_Main
        Me.Controls.Add(Me.Btn_Output)
        Me.Controls.Add(Me.Pan_Footnotes)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Btn_CloseForm)
        Me.Controls.Add(Me.Panel_ExtraFields)
        Me.Controls.Add(Me.Panel_MainFields)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.LstV_Reg)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(1326, 1200)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(1100, 585)
        Me.Name = "Frm_PilotRegister"
        Me.Text = "  Register Pilots and Aeroplanes"
        Me.CtxMenuStrip_Main.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Panel_MainFields.ResumeLayout(False)
        Me.Panel_MainFields.PerformLayout()
        Me.Panel_ExtraFields.ResumeLayout(False)
        Me.Panel_ExtraFields.PerformLayout()
        Me.OutputList.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pan_Footnotes.ResumeLayout(False)
        Me.Pan_Footnotes.PerformLayout()
        Me.SaveList.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
