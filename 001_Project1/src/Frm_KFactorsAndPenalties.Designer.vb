Partial Class Frm_KfactorsAndPenalties
    Inherits System.Windows.Forms.Form


    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_KfactorsAndPenalties))
        Me.Txt_FUbyKey = New System.Windows.Forms.TextBox()
        Me.Lab_MaxKexceeded = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Lab_Maximum = New System.Windows.Forms.Label()
        Me.Lab_Total = New System.Windows.Forms.Label()
        Me.Lab_SFandFUinfo = New System.Windows.Forms.Label()
        Me.Kf_Panel = New System.Windows.Forms.Panel()
        Me.Pan_FigNote = New System.Windows.Forms.Panel()
        Me.Lab_Note1 = New System.Windows.Forms.Label()
        Me.Lab_Note3 = New System.Windows.Forms.Label()
        Me.Lab_Note2 = New System.Windows.Forms.Label()
        Me.Lab_NoPilotsRegd = New System.Windows.Forms.Label()
        Me.Lab_FP01 = New System.Windows.Forms.Label()
        Me.Lab_FP14 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Lab_FP13 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Lab_SFright = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Lab_SFleft = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Lab_FP12 = New System.Windows.Forms.Label()
        Me.Lab_FP11 = New System.Windows.Forms.Label()
        Me.Lab_FP20 = New System.Windows.Forms.Label()
        Me.Lab_FP10 = New System.Windows.Forms.Label()
        Me.Lab_FP19 = New System.Windows.Forms.Label()
        Me.Lab_FP09 = New System.Windows.Forms.Label()
        Me.Lab_FP18 = New System.Windows.Forms.Label()
        Me.Lab_FP08 = New System.Windows.Forms.Label()
        Me.Lab_FP17 = New System.Windows.Forms.Label()
        Me.Lab_FP07 = New System.Windows.Forms.Label()
        Me.Lab_FP16 = New System.Windows.Forms.Label()
        Me.Lab_FP06 = New System.Windows.Forms.Label()
        Me.Lab_FP15 = New System.Windows.Forms.Label()
        Me.Lab_FP05 = New System.Windows.Forms.Label()
        Me.Lab_FP04 = New System.Windows.Forms.Label()
        Me.Lab_FP03 = New System.Windows.Forms.Label()
        Me.Lab_FP02 = New System.Windows.Forms.Label()
        Me.Txt_Kf01 = New System.Windows.Forms.TextBox()
        Me.CtxMenuFPtags = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Txt_Kf02 = New System.Windows.Forms.TextBox()
        Me.Txt_Kf03 = New System.Windows.Forms.TextBox()
        Me.Txt_Kf20 = New System.Windows.Forms.TextBox()
        Me.Txt_Kf04 = New System.Windows.Forms.TextBox()
        Me.Txt_Kf19 = New System.Windows.Forms.TextBox()
        Me.Txt_Kf05 = New System.Windows.Forms.TextBox()
        Me.Txt_Kf18 = New System.Windows.Forms.TextBox()
        Me.Txt_Kf06 = New System.Windows.Forms.TextBox()
        Me.Txt_Kf17 = New System.Windows.Forms.TextBox()
        Me.Txt_Kf07 = New System.Windows.Forms.TextBox()
        Me.Txt_Kf16 = New System.Windows.Forms.TextBox()
        Me.Txt_Kf08 = New System.Windows.Forms.TextBox()
        Me.Txt_Kf15 = New System.Windows.Forms.TextBox()
        Me.Txt_Kf09 = New System.Windows.Forms.TextBox()
        Me.Txt_Kf14 = New System.Windows.Forms.TextBox()
        Me.Txt_Kf10 = New System.Windows.Forms.TextBox()
        Me.Txt_Kf13 = New System.Windows.Forms.TextBox()
        Me.Txt_Kf11 = New System.Windows.Forms.TextBox()
        Me.Txt_Kf12 = New System.Windows.Forms.TextBox()
        Me.Lab_MaxK = New System.Windows.Forms.Label()
        Me.Lab_KfCopied = New System.Windows.Forms.Label()
        Me.Btn_PasteKf = New System.Windows.Forms.Button()
        Me.Btn_CopyKf = New System.Windows.Forms.Button()
        Me.ComboSeq = New System.Windows.Forms.ComboBox()
        Me.ComboPilotName = New System.Windows.Forms.ComboBox()
        Me.Txt_Pn10 = New System.Windows.Forms.TextBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Txt_Pn09 = New System.Windows.Forms.TextBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Chk_Pn09 = New System.Windows.Forms.CheckBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Txt_Va10 = New System.Windows.Forms.TextBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Txt_Va09 = New System.Windows.Forms.TextBox()
        Me.Txt_Va11 = New System.Windows.Forms.TextBox()
        Me.Chk_Pn10 = New System.Windows.Forms.CheckBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Txt_Va12 = New System.Windows.Forms.TextBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Txt_Va13 = New System.Windows.Forms.TextBox()
        Me.Txt_Va14 = New System.Windows.Forms.TextBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Btn_PasteP = New System.Windows.Forms.Button()
        Me.Btn_CopyP = New System.Windows.Forms.Button()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Txt_Va03 = New System.Windows.Forms.TextBox()
        Me.Chk_Pn01 = New System.Windows.Forms.CheckBox()
        Me.Txt_Va01 = New System.Windows.Forms.TextBox()
        Me.Txt_Va02 = New System.Windows.Forms.TextBox()
        Me.Txt_Pn08 = New System.Windows.Forms.TextBox()
        Me.Txt_Pn07 = New System.Windows.Forms.TextBox()
        Me.Txt_Va04 = New System.Windows.Forms.TextBox()
        Me.Txt_Pn05 = New System.Windows.Forms.TextBox()
        Me.Txt_Pn06 = New System.Windows.Forms.TextBox()
        Me.Txt_Va05 = New System.Windows.Forms.TextBox()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Txt_Pn04 = New System.Windows.Forms.TextBox()
        Me._Label3_0 = New System.Windows.Forms.Label()
        Me.Txt_Va06 = New System.Windows.Forms.TextBox()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Txt_Pn03 = New System.Windows.Forms.TextBox()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Txt_Va07 = New System.Windows.Forms.TextBox()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Txt_Pn02 = New System.Windows.Forms.TextBox()
        Me.Txt_Va08 = New System.Windows.Forms.TextBox()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Txt_Pn01 = New System.Windows.Forms.TextBox()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Chk_Pn08 = New System.Windows.Forms.CheckBox()
        Me.Chk_Pn07 = New System.Windows.Forms.CheckBox()
        Me.Chk_Pn06 = New System.Windows.Forms.CheckBox()
        Me.Chk_Pn05 = New System.Windows.Forms.CheckBox()
        Me.Chk_Pn04 = New System.Windows.Forms.CheckBox()
        Me.Chk_Pn03 = New System.Windows.Forms.CheckBox()
        Me.Chk_Pn02 = New System.Windows.Forms.CheckBox()
        Me.Lab_Pilot = New System.Windows.Forms.Label()
        Me.Lab_SeqStyle = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Txt_Va16 = New System.Windows.Forms.TextBox()
        Me.Txt_Va15 = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Lab_PenCopied = New System.Windows.Forms.Label()
        Me.Rad_SortNat = New System.Windows.Forms.RadioButton()
        Me.ComboFUident = New System.Windows.Forms.ComboBox()
        Me.Lab_Funk1 = New System.Windows.Forms.Label()
        Me.Lab_PilotFunk1 = New System.Windows.Forms.Label()
        Me.Lab_PilotFunk2 = New System.Windows.Forms.Label()
        Me.Rad_SortPname = New System.Windows.Forms.RadioButton()
        Me.Rad_SortPnum = New System.Windows.Forms.RadioButton()
        Me.Lab_SortPilotsBy = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Pbx_Lock = New System.Windows.Forms.PictureBox()
        Me.Timer_NoPilot = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_MaxK = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.UtilitiesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MainMenu_ImportKP = New System.Windows.Forms.ToolStripMenuItem()
        Me.MainMenu_ImportOpenAeroKs = New System.Windows.Forms.ToolStripMenuItem()
        Me.MainMenu_ExportKP = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_CheckPilotsMasterKs = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_ClearKfactors = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_ClearPenalties = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_DelFigs = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_EditStoredKP = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_Locking = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_webseqdiags = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_TitleEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Defaults = New System.Windows.Forms.ToolStripMenuItem()
        Me.OutputToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Preview = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Print = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_PrintDialog = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_Logo = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Margins = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_Highlight = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_UndoChanges = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Info = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer_MsgOff = New System.Windows.Forms.Timer(Me.components)
        Me.ImpExpMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.BtnMenu_ImportStoredKP = New System.Windows.Forms.ToolStripMenuItem()
        Me.BtnMenu_ImportOpenAeroK = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.BtnMenu_ExportStoredKP = New System.Windows.Forms.ToolStripMenuItem()
        Me.Txt_OK03 = New System.Windows.Forms.TextBox()
        Me.Txt_OK01 = New System.Windows.Forms.TextBox()
        Me.Txt_Ot02 = New System.Windows.Forms.TextBox()
        Me.Txt_OK02 = New System.Windows.Forms.TextBox()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Chk_OK1 = New System.Windows.Forms.CheckBox()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Chk_OK3 = New System.Windows.Forms.CheckBox()
        Me.Txt_Ot01 = New System.Windows.Forms.TextBox()
        Me.Chk_OK2 = New System.Windows.Forms.CheckBox()
        Me.Txt_Ot03 = New System.Windows.Forms.TextBox()
        Me.Label126 = New System.Windows.Forms.Label()
        Me.Label128 = New System.Windows.Forms.Label()
        Me.Pan_Seq = New System.Windows.Forms.Panel()
        Me.Pan_SeqVer = New System.Windows.Forms.Panel()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Rad_Number = New System.Windows.Forms.RadioButton()
        Me.Rad_Level = New System.Windows.Forms.RadioButton()
        Me.Rad_Title = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.HdrStrip_1 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Pan_KFs = New System.Windows.Forms.Panel()
        Me.HdrStrip_KFs = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Pan_Pens = New System.Windows.Forms.Panel()
        Me.HdrStrip_62 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Timer_SeqVer = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_NoPilots = New System.Windows.Forms.Timer(Me.components)
        Me.OutputList = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.OutputPreview = New System.Windows.Forms.ToolStripMenuItem()
        Me.OutputPrint = New System.Windows.Forms.ToolStripMenuItem()
        Me.Output_PrintDialog = New System.Windows.Forms.ToolStripMenuItem()
        Me.Btn_Output = New System.Windows.Forms.Button()
        Me.Btn_ImpExp = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Timer_DropList = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_SetMenus = New System.Windows.Forms.Timer(Me.components)
        Me.Btn_SaveClose = New System.Windows.Forms.Button()
        Me.Ctx_Preview = New System.Windows.Forms.ToolStripMenuItem()
        Me.Ctx_Print = New System.Windows.Forms.ToolStripMenuItem()
        Me.Ctx_PrintDialog = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.Ctx_PrintPageSizeAndMargins = New System.Windows.Forms.ToolStripMenuItem()
        Me.Ctx_Highlight = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.Ctx_ImportKP = New System.Windows.Forms.ToolStripMenuItem()
        Me.Ctx_ImportOpenAero = New System.Windows.Forms.ToolStripMenuItem()
        Me.Ctx_ExportKP = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.Ctx_ClearKfactors = New System.Windows.Forms.ToolStripMenuItem()
        Me.Ctx_ClearPenalties = New System.Windows.Forms.ToolStripMenuItem()
        Me.Ctx_DelFigs = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.Ctx_Logo = New System.Windows.Forms.ToolStripMenuItem()
        Me.Ctx_SeqLocking = New System.Windows.Forms.ToolStripMenuItem()
        Me.Ctx_UserOptions = New System.Windows.Forms.ToolStripMenuItem()
        Me.Ctx_HelpSystem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Ctx_UndoChanges = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Ctx_SaveStay = New System.Windows.Forms.ToolStripMenuItem()
        Me.Ctx_SaveExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.Ctx_DiscardExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.SaveList = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Menu_SaveStay = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_SaveExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_DiscardExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer_Kmatch = New System.Windows.Forms.Timer(Me.components)
        Me.CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox9 = New System.Windows.Forms.CheckBox()
        Me.CheckBox10 = New System.Windows.Forms.CheckBox()
        Me.HdrStrip_61 = New System.Windows.Forms.Label()
        Me.Pan_Ko = New System.Windows.Forms.Panel()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Kf_Panel.SuspendLayout()
        Me.Pan_FigNote.SuspendLayout()
        CType(Me.Pbx_Lock, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.ImpExpMenu.SuspendLayout()
        Me.Pan_Seq.SuspendLayout()
        Me.Pan_SeqVer.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Pan_KFs.SuspendLayout()
        Me.Pan_Pens.SuspendLayout()
        Me.OutputList.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SaveList.SuspendLayout()
        Me.Pan_Ko.SuspendLayout()
        Me.SuspendLayout()
        '
        'Txt_FUbyKey
        '
        Me.Txt_FUbyKey.BackColor = System.Drawing.Color.LemonChiffon
        Me.Txt_FUbyKey.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_FUbyKey.ForeColor = System.Drawing.Color.DarkBlue
        Me.Txt_FUbyKey.Location = New System.Drawing.Point(31, 31)
        Me.Txt_FUbyKey.Name = "Txt_FUbyKey"
        Me.Txt_FUbyKey.ReadOnly = True
        Me.Txt_FUbyKey.Size = New System.Drawing.Size(267, 20)
        Me.Txt_FUbyKey.TabIndex = 535
        Me.Txt_FUbyKey.Text = "Free Unk Figure Keys:  A  B  C  D  E  F  G  H  I  J"
        Me.Txt_FUbyKey.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_FUbyKey, resources.GetString("Txt_FUbyKey.ToolTip"))
        '
        'Lab_MaxKexceeded
        '
        Me.Lab_MaxKexceeded.BackColor = System.Drawing.Color.RoyalBlue
        Me.Lab_MaxKexceeded.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lab_MaxKexceeded.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_MaxKexceeded.ForeColor = System.Drawing.Color.White
        Me.Lab_MaxKexceeded.Location = New System.Drawing.Point(173, 264)
        Me.Lab_MaxKexceeded.Name = "Lab_MaxKexceeded"
        Me.Lab_MaxKexceeded.Size = New System.Drawing.Size(137, 19)
        Me.Lab_MaxKexceeded.TabIndex = 73
        Me.Lab_MaxKexceeded.Text = "Maximum K exceeded"
        Me.Lab_MaxKexceeded.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.BackColor = System.Drawing.Color.Transparent
        Me.Label41.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label41.Location = New System.Drawing.Point(182, 290)
        Me.Label41.Name = "Label41"
        Me.Label41.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label41.Size = New System.Drawing.Size(70, 13)
        Me.Label41.TabIndex = 14
        Me.Label41.Text = "Total fig K:"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lab_Maximum
        '
        Me.Lab_Maximum.AutoSize = True
        Me.Lab_Maximum.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_Maximum.ForeColor = System.Drawing.Color.DarkRed
        Me.Lab_Maximum.Location = New System.Drawing.Point(184, 313)
        Me.Lab_Maximum.Name = "Lab_Maximum"
        Me.Lab_Maximum.Size = New System.Drawing.Size(69, 12)
        Me.Lab_Maximum.TabIndex = 23
        Me.Lab_Maximum.Text = "Max allowed K:"
        '
        'Lab_Total
        '
        Me.Lab_Total.BackColor = System.Drawing.Color.Transparent
        Me.Lab_Total.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lab_Total.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_Total.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_Total.Location = New System.Drawing.Point(250, 282)
        Me.Lab_Total.Name = "Lab_Total"
        Me.Lab_Total.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lab_Total.Size = New System.Drawing.Size(52, 26)
        Me.Lab_Total.TabIndex = 18
        Me.Lab_Total.Text = "888"
        Me.Lab_Total.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Lab_SFandFUinfo
        '
        Me.Lab_SFandFUinfo.AutoSize = True
        Me.Lab_SFandFUinfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_SFandFUinfo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Lab_SFandFUinfo.Location = New System.Drawing.Point(23, 289)
        Me.Lab_SFandFUinfo.Name = "Lab_SFandFUinfo"
        Me.Lab_SFandFUinfo.Size = New System.Drawing.Size(44, 36)
        Me.Lab_SFandFUinfo.TabIndex = 23
        Me.Lab_SFandFUinfo.Text = "Message" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "set in" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "code ..."
        Me.Lab_SFandFUinfo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Kf_Panel
        '
        Me.Kf_Panel.Controls.Add(Me.Pan_FigNote)
        Me.Kf_Panel.Controls.Add(Me.Lab_NoPilotsRegd)
        Me.Kf_Panel.Controls.Add(Me.Lab_FP01)
        Me.Kf_Panel.Controls.Add(Me.Lab_FP14)
        Me.Kf_Panel.Controls.Add(Me.Label3)
        Me.Kf_Panel.Controls.Add(Me.Lab_FP13)
        Me.Kf_Panel.Controls.Add(Me.Label27)
        Me.Kf_Panel.Controls.Add(Me.Label26)
        Me.Kf_Panel.Controls.Add(Me.Label25)
        Me.Kf_Panel.Controls.Add(Me.Label39)
        Me.Kf_Panel.Controls.Add(Me.Label24)
        Me.Kf_Panel.Controls.Add(Me.Label23)
        Me.Kf_Panel.Controls.Add(Me.Label2)
        Me.Kf_Panel.Controls.Add(Me.Label22)
        Me.Kf_Panel.Controls.Add(Me.Label21)
        Me.Kf_Panel.Controls.Add(Me.Label20)
        Me.Kf_Panel.Controls.Add(Me.Label19)
        Me.Kf_Panel.Controls.Add(Me.Label18)
        Me.Kf_Panel.Controls.Add(Me.Label17)
        Me.Kf_Panel.Controls.Add(Me.Lab_SFright)
        Me.Kf_Panel.Controls.Add(Me.Label16)
        Me.Kf_Panel.Controls.Add(Me.Label12)
        Me.Kf_Panel.Controls.Add(Me.Label15)
        Me.Kf_Panel.Controls.Add(Me.Label14)
        Me.Kf_Panel.Controls.Add(Me.Lab_SFleft)
        Me.Kf_Panel.Controls.Add(Me.Label13)
        Me.Kf_Panel.Controls.Add(Me.Label11)
        Me.Kf_Panel.Controls.Add(Me.Label46)
        Me.Kf_Panel.Controls.Add(Me.Label9)
        Me.Kf_Panel.Controls.Add(Me.Label7)
        Me.Kf_Panel.Controls.Add(Me.Label5)
        Me.Kf_Panel.Controls.Add(Me.Lab_FP12)
        Me.Kf_Panel.Controls.Add(Me.Lab_FP11)
        Me.Kf_Panel.Controls.Add(Me.Lab_FP20)
        Me.Kf_Panel.Controls.Add(Me.Lab_FP10)
        Me.Kf_Panel.Controls.Add(Me.Lab_FP19)
        Me.Kf_Panel.Controls.Add(Me.Lab_FP09)
        Me.Kf_Panel.Controls.Add(Me.Lab_FP18)
        Me.Kf_Panel.Controls.Add(Me.Lab_FP08)
        Me.Kf_Panel.Controls.Add(Me.Lab_FP17)
        Me.Kf_Panel.Controls.Add(Me.Lab_FP07)
        Me.Kf_Panel.Controls.Add(Me.Lab_FP16)
        Me.Kf_Panel.Controls.Add(Me.Lab_FP06)
        Me.Kf_Panel.Controls.Add(Me.Lab_FP15)
        Me.Kf_Panel.Controls.Add(Me.Lab_FP05)
        Me.Kf_Panel.Controls.Add(Me.Lab_FP04)
        Me.Kf_Panel.Controls.Add(Me.Lab_FP03)
        Me.Kf_Panel.Controls.Add(Me.Lab_FP02)
        Me.Kf_Panel.Controls.Add(Me.Txt_Kf01)
        Me.Kf_Panel.Controls.Add(Me.Txt_Kf02)
        Me.Kf_Panel.Controls.Add(Me.Txt_Kf03)
        Me.Kf_Panel.Controls.Add(Me.Txt_Kf20)
        Me.Kf_Panel.Controls.Add(Me.Txt_Kf04)
        Me.Kf_Panel.Controls.Add(Me.Txt_Kf19)
        Me.Kf_Panel.Controls.Add(Me.Txt_Kf05)
        Me.Kf_Panel.Controls.Add(Me.Txt_Kf18)
        Me.Kf_Panel.Controls.Add(Me.Txt_Kf06)
        Me.Kf_Panel.Controls.Add(Me.Txt_Kf17)
        Me.Kf_Panel.Controls.Add(Me.Txt_Kf07)
        Me.Kf_Panel.Controls.Add(Me.Txt_Kf16)
        Me.Kf_Panel.Controls.Add(Me.Txt_Kf08)
        Me.Kf_Panel.Controls.Add(Me.Txt_Kf15)
        Me.Kf_Panel.Controls.Add(Me.Txt_Kf09)
        Me.Kf_Panel.Controls.Add(Me.Txt_Kf14)
        Me.Kf_Panel.Controls.Add(Me.Txt_Kf10)
        Me.Kf_Panel.Controls.Add(Me.Txt_Kf13)
        Me.Kf_Panel.Controls.Add(Me.Txt_Kf11)
        Me.Kf_Panel.Controls.Add(Me.Txt_Kf12)
        Me.Kf_Panel.ForeColor = System.Drawing.Color.DimGray
        Me.Kf_Panel.Location = New System.Drawing.Point(16, 50)
        Me.Kf_Panel.Name = "Kf_Panel"
        Me.Kf_Panel.Size = New System.Drawing.Size(300, 236)
        Me.Kf_Panel.TabIndex = 191
        '
        'Pan_FigNote
        '
        Me.Pan_FigNote.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.Pan_FigNote.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Pan_FigNote.Controls.Add(Me.Lab_Note1)
        Me.Pan_FigNote.Controls.Add(Me.Lab_Note3)
        Me.Pan_FigNote.Controls.Add(Me.Lab_Note2)
        Me.Pan_FigNote.Location = New System.Drawing.Point(157, 33)
        Me.Pan_FigNote.Name = "Pan_FigNote"
        Me.Pan_FigNote.Size = New System.Drawing.Size(136, 187)
        Me.Pan_FigNote.TabIndex = 541
        '
        'Lab_Note1
        '
        Me.Lab_Note1.BackColor = System.Drawing.Color.Transparent
        Me.Lab_Note1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_Note1.Location = New System.Drawing.Point(4, 8)
        Me.Lab_Note1.Name = "Lab_Note1"
        Me.Lab_Note1.Size = New System.Drawing.Size(125, 39)
        Me.Lab_Note1.TabIndex = 191
        Me.Lab_Note1.Text = "Text-1 set in code ..."
        Me.Lab_Note1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lab_Note3
        '
        Me.Lab_Note3.BackColor = System.Drawing.Color.Transparent
        Me.Lab_Note3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_Note3.Location = New System.Drawing.Point(4, 115)
        Me.Lab_Note3.Name = "Lab_Note3"
        Me.Lab_Note3.Size = New System.Drawing.Size(125, 65)
        Me.Lab_Note3.TabIndex = 191
        Me.Lab_Note3.Text = "Text-3 set in code ..."
        Me.Lab_Note3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lab_Note2
        '
        Me.Lab_Note2.BackColor = System.Drawing.Color.Transparent
        Me.Lab_Note2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_Note2.Location = New System.Drawing.Point(4, 55)
        Me.Lab_Note2.Name = "Lab_Note2"
        Me.Lab_Note2.Size = New System.Drawing.Size(125, 52)
        Me.Lab_Note2.TabIndex = 191
        Me.Lab_Note2.Text = "Text-2 set in code ..."
        Me.Lab_Note2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lab_NoPilotsRegd
        '
        Me.Lab_NoPilotsRegd.BackColor = System.Drawing.Color.Transparent
        Me.Lab_NoPilotsRegd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_NoPilotsRegd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_NoPilotsRegd.Image = CType(resources.GetObject("Lab_NoPilotsRegd.Image"), System.Drawing.Image)
        Me.Lab_NoPilotsRegd.Location = New System.Drawing.Point(67, 66)
        Me.Lab_NoPilotsRegd.Name = "Lab_NoPilotsRegd"
        Me.Lab_NoPilotsRegd.Size = New System.Drawing.Size(150, 95)
        Me.Lab_NoPilotsRegd.TabIndex = 73
        Me.Lab_NoPilotsRegd.Text = "Text set in code ..."
        Me.Lab_NoPilotsRegd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lab_FP01
        '
        Me.Lab_FP01.BackColor = System.Drawing.Color.Transparent
        Me.Lab_FP01.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_FP01.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Lab_FP01.Location = New System.Drawing.Point(57, 25)
        Me.Lab_FP01.Name = "Lab_FP01"
        Me.Lab_FP01.Size = New System.Drawing.Size(65, 13)
        Me.Lab_FP01.TabIndex = 184
        Me.Lab_FP01.Text = "TxtFP01"
        Me.Lab_FP01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Lab_FP01, "The FairPlay ident code for figure 1")
        '
        'Lab_FP14
        '
        Me.Lab_FP14.BackColor = System.Drawing.Color.Transparent
        Me.Lab_FP14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_FP14.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Lab_FP14.Location = New System.Drawing.Point(228, 87)
        Me.Lab_FP14.Name = "Lab_FP14"
        Me.Lab_FP14.Size = New System.Drawing.Size(65, 13)
        Me.Lab_FP14.TabIndex = 177
        Me.Lab_FP14.Text = "TxtFP14"
        Me.Lab_FP14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Lab_FP14, "The FairPlay ident code for figure 14")
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.Location = New System.Drawing.Point(13, 25)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(10, 12)
        Me.Label3.TabIndex = 108
        Me.Label3.Text = "1"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Lab_FP13
        '
        Me.Lab_FP13.BackColor = System.Drawing.Color.Transparent
        Me.Lab_FP13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_FP13.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Lab_FP13.Location = New System.Drawing.Point(228, 66)
        Me.Lab_FP13.Name = "Lab_FP13"
        Me.Lab_FP13.Size = New System.Drawing.Size(65, 13)
        Me.Lab_FP13.TabIndex = 176
        Me.Lab_FP13.Text = "TxtFP13"
        Me.Lab_FP13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Lab_FP13, "The FairPlay ident code for figure 13")
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.DimGray
        Me.Label27.Location = New System.Drawing.Point(176, 213)
        Me.Label27.Name = "Label27"
        Me.Label27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label27.Size = New System.Drawing.Size(17, 12)
        Me.Label27.TabIndex = 110
        Me.Label27.Text = " 20"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.DimGray
        Me.Label26.Location = New System.Drawing.Point(176, 193)
        Me.Label26.Name = "Label26"
        Me.Label26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label26.Size = New System.Drawing.Size(17, 12)
        Me.Label26.TabIndex = 110
        Me.Label26.Text = " 19"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.DimGray
        Me.Label25.Location = New System.Drawing.Point(176, 171)
        Me.Label25.Name = "Label25"
        Me.Label25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label25.Size = New System.Drawing.Size(17, 12)
        Me.Label25.TabIndex = 110
        Me.Label25.Text = " 18"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label39.Location = New System.Drawing.Point(177, 3)
        Me.Label39.Name = "Label39"
        Me.Label39.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label39.Size = New System.Drawing.Size(18, 12)
        Me.Label39.TabIndex = 108
        Me.Label39.Text = "Fig"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.DimGray
        Me.Label24.Location = New System.Drawing.Point(176, 150)
        Me.Label24.Name = "Label24"
        Me.Label24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label24.Size = New System.Drawing.Size(17, 12)
        Me.Label24.TabIndex = 110
        Me.Label24.Text = " 17"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.DimGray
        Me.Label23.Location = New System.Drawing.Point(176, 129)
        Me.Label23.Name = "Label23"
        Me.Label23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label23.Size = New System.Drawing.Size(17, 12)
        Me.Label23.TabIndex = 110
        Me.Label23.Text = " 16"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label2.Location = New System.Drawing.Point(8, 3)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(18, 12)
        Me.Label2.TabIndex = 108
        Me.Label2.Text = "Fig"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.DimGray
        Me.Label22.Location = New System.Drawing.Point(176, 108)
        Me.Label22.Name = "Label22"
        Me.Label22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label22.Size = New System.Drawing.Size(17, 12)
        Me.Label22.TabIndex = 110
        Me.Label22.Text = " 15"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.DimGray
        Me.Label21.Location = New System.Drawing.Point(176, 87)
        Me.Label21.Name = "Label21"
        Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label21.Size = New System.Drawing.Size(17, 12)
        Me.Label21.TabIndex = 110
        Me.Label21.Text = " 14"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.DimGray
        Me.Label20.Location = New System.Drawing.Point(176, 66)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label20.Size = New System.Drawing.Size(17, 12)
        Me.Label20.TabIndex = 110
        Me.Label20.Text = " 13"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.DimGray
        Me.Label19.Location = New System.Drawing.Point(176, 45)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(17, 12)
        Me.Label19.TabIndex = 110
        Me.Label19.Text = " 12"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.DimGray
        Me.Label18.Location = New System.Drawing.Point(176, 24)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label18.Size = New System.Drawing.Size(17, 12)
        Me.Label18.TabIndex = 110
        Me.Label18.Text = " 11"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.DimGray
        Me.Label17.Location = New System.Drawing.Point(5, 214)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(17, 12)
        Me.Label17.TabIndex = 110
        Me.Label17.Text = " 10"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Lab_SFright
        '
        Me.Lab_SFright.AutoSize = True
        Me.Lab_SFright.BackColor = System.Drawing.Color.Transparent
        Me.Lab_SFright.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lab_SFright.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_SFright.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_SFright.Location = New System.Drawing.Point(230, 3)
        Me.Lab_SFright.Name = "Lab_SFright"
        Me.Lab_SFright.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lab_SFright.Size = New System.Drawing.Size(59, 12)
        Me.Lab_SFright.TabIndex = 105
        Me.Lab_SFright.Text = "SF / Fig code"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.DimGray
        Me.Label16.Location = New System.Drawing.Point(10, 192)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(12, 12)
        Me.Label16.TabIndex = 110
        Me.Label16.Text = " 9"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label12.Location = New System.Drawing.Point(208, 3)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(11, 12)
        Me.Label12.TabIndex = 1
        Me.Label12.Text = "K"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.DimGray
        Me.Label15.Location = New System.Drawing.Point(10, 172)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(12, 12)
        Me.Label15.TabIndex = 110
        Me.Label15.Text = " 8"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.DimGray
        Me.Label14.Location = New System.Drawing.Point(10, 151)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(12, 12)
        Me.Label14.TabIndex = 110
        Me.Label14.Text = " 7"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Lab_SFleft
        '
        Me.Lab_SFleft.AutoSize = True
        Me.Lab_SFleft.BackColor = System.Drawing.Color.Transparent
        Me.Lab_SFleft.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lab_SFleft.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_SFleft.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_SFleft.Location = New System.Drawing.Point(59, 3)
        Me.Lab_SFleft.Name = "Lab_SFleft"
        Me.Lab_SFleft.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lab_SFleft.Size = New System.Drawing.Size(59, 12)
        Me.Lab_SFleft.TabIndex = 105
        Me.Lab_SFleft.Text = "SF / Fig code"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.DimGray
        Me.Label13.Location = New System.Drawing.Point(10, 130)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(12, 12)
        Me.Label13.TabIndex = 110
        Me.Label13.Text = " 6"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.DimGray
        Me.Label11.Location = New System.Drawing.Point(10, 109)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(12, 12)
        Me.Label11.TabIndex = 110
        Me.Label11.Text = " 5"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.BackColor = System.Drawing.Color.Transparent
        Me.Label46.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label46.Location = New System.Drawing.Point(37, 3)
        Me.Label46.Name = "Label46"
        Me.Label46.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label46.Size = New System.Drawing.Size(11, 12)
        Me.Label46.TabIndex = 1
        Me.Label46.Text = "K"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.DimGray
        Me.Label9.Location = New System.Drawing.Point(10, 87)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(12, 12)
        Me.Label9.TabIndex = 110
        Me.Label9.Text = " 4"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.DimGray
        Me.Label7.Location = New System.Drawing.Point(10, 66)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(12, 12)
        Me.Label7.TabIndex = 110
        Me.Label7.Text = " 3"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.Location = New System.Drawing.Point(10, 46)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(12, 12)
        Me.Label5.TabIndex = 110
        Me.Label5.Text = " 2"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Lab_FP12
        '
        Me.Lab_FP12.BackColor = System.Drawing.Color.Transparent
        Me.Lab_FP12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_FP12.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Lab_FP12.Location = New System.Drawing.Point(228, 45)
        Me.Lab_FP12.Name = "Lab_FP12"
        Me.Lab_FP12.Size = New System.Drawing.Size(65, 13)
        Me.Lab_FP12.TabIndex = 178
        Me.Lab_FP12.Text = "TxtFP12"
        Me.Lab_FP12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Lab_FP12, "The FairPlay ident code for figure 12")
        '
        'Lab_FP11
        '
        Me.Lab_FP11.BackColor = System.Drawing.Color.Transparent
        Me.Lab_FP11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_FP11.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Lab_FP11.Location = New System.Drawing.Point(228, 25)
        Me.Lab_FP11.Name = "Lab_FP11"
        Me.Lab_FP11.Size = New System.Drawing.Size(65, 13)
        Me.Lab_FP11.TabIndex = 180
        Me.Lab_FP11.Text = "TxtFP11"
        Me.Lab_FP11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Lab_FP11, "The FairPlay ident code for figure 11")
        '
        'Lab_FP20
        '
        Me.Lab_FP20.BackColor = System.Drawing.Color.Transparent
        Me.Lab_FP20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_FP20.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Lab_FP20.Location = New System.Drawing.Point(228, 213)
        Me.Lab_FP20.Name = "Lab_FP20"
        Me.Lab_FP20.Size = New System.Drawing.Size(65, 13)
        Me.Lab_FP20.TabIndex = 179
        Me.Lab_FP20.Text = "TxtFP20"
        Me.Lab_FP20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Lab_FP20, "The FairPlay ident code for figure 20")
        '
        'Lab_FP10
        '
        Me.Lab_FP10.BackColor = System.Drawing.Color.Transparent
        Me.Lab_FP10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_FP10.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Lab_FP10.Location = New System.Drawing.Point(57, 213)
        Me.Lab_FP10.Name = "Lab_FP10"
        Me.Lab_FP10.Size = New System.Drawing.Size(65, 13)
        Me.Lab_FP10.TabIndex = 172
        Me.Lab_FP10.Text = "TxtFP10"
        Me.Lab_FP10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Lab_FP10, "The FairPlay ident code for figure 10")
        '
        'Lab_FP19
        '
        Me.Lab_FP19.BackColor = System.Drawing.Color.Transparent
        Me.Lab_FP19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_FP19.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Lab_FP19.Location = New System.Drawing.Point(228, 192)
        Me.Lab_FP19.Name = "Lab_FP19"
        Me.Lab_FP19.Size = New System.Drawing.Size(65, 13)
        Me.Lab_FP19.TabIndex = 171
        Me.Lab_FP19.Text = "TxtFP19"
        Me.Lab_FP19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Lab_FP19, "The FairPlay ident code for figure 19")
        '
        'Lab_FP09
        '
        Me.Lab_FP09.BackColor = System.Drawing.Color.Transparent
        Me.Lab_FP09.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_FP09.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Lab_FP09.Location = New System.Drawing.Point(57, 192)
        Me.Lab_FP09.Name = "Lab_FP09"
        Me.Lab_FP09.Size = New System.Drawing.Size(65, 13)
        Me.Lab_FP09.TabIndex = 173
        Me.Lab_FP09.Text = "TxtFP09"
        Me.Lab_FP09.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Lab_FP09, "The FairPlay ident code for figure 9")
        '
        'Lab_FP18
        '
        Me.Lab_FP18.BackColor = System.Drawing.Color.Transparent
        Me.Lab_FP18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_FP18.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Lab_FP18.Location = New System.Drawing.Point(228, 171)
        Me.Lab_FP18.Name = "Lab_FP18"
        Me.Lab_FP18.Size = New System.Drawing.Size(65, 13)
        Me.Lab_FP18.TabIndex = 175
        Me.Lab_FP18.Text = "TxtFP18"
        Me.Lab_FP18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Lab_FP18, "The FairPlay ident code for figure 18")
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()

    End Sub

End Class
