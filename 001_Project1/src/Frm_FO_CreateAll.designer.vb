Partial Class Frm_FO_CreateAll
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_FO_CreateAll))
        Me.ToolStrip_CSV = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer_LabCopyPaste = New System.Windows.Forms.Timer(Me.components)
        Me.ToolStrip_Print = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_Preview = New System.Windows.Forms.ToolStripMenuItem()
        Me.LstV_FlyOrd = New System.Windows.Forms.ListView()
        Me.Order = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Pno = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.PtLev = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.PilotName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.HorsDeConc = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.AcType = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.AcReg = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Repeats = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Team = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.FunkSeq = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Lab_RandomSorts = New System.Windows.Forms.Label()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.Pan_RevRandCopy = New System.Windows.Forms.Panel()
        Me.Lab_Rsortstxt = New System.Windows.Forms.Label()
        Me.Btn_Reverse = New System.Windows.Forms.Button()
        Me.Btn_Randomise = New System.Windows.Forms.Button()
        Me.Pan_FOchange = New System.Windows.Forms.Panel()
        Me.Btn_WarmUp = New System.Windows.Forms.Button()
        Me.Btn_First = New System.Windows.Forms.Button()
        Me.Btn_Last = New System.Windows.Forms.Button()
        Me.Btn_Up = New System.Windows.Forms.Button()
        Me.Btn_Down = New System.Windows.Forms.Button()
        Me.Btn_CutPilots = New System.Windows.Forms.Button()
        Me.Btn_AddRank = New System.Windows.Forms.Button()
        Me.ToolStrip_AddAllCutPilots = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer_DragStart = New System.Windows.Forms.Timer(Me.components)
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.ToolStrip_SaveClose = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer_ClearUp = New System.Windows.Forms.Timer(Me.components)
        Me.CtxMenuRightClick = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStrip_Dialog = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_Logo = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMultipleFO = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_PrintPageSizeAndMargins = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStrip_Flags = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_Highlight = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_ShowPnum = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_InclCutPilots = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStrip_Web = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_CutAllPilots = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_DeleteThisFO = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_SetVersion = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.CtxMenu_Locking = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_UserOptions = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_HelpSystem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Lab_SeqStyle = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Timer_NotNow = New System.Windows.Forms.Timer(Me.components)
        Me.Panel_BtmOfForm = New System.Windows.Forms.Panel()
        Me.Pan_EdgeDown = New System.Windows.Forms.Panel()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Lab_HeightExt = New System.Windows.Forms.Label()
        Me.Btn_Output = New System.Windows.Forms.Button()
        Me.Btn_CloseForm = New System.Windows.Forms.Button()
        Me.Pan_MultiSeparation = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.NUD_SepPilots = New System.Windows.Forms.NumericUpDown()
        Me.Chk_MultiPilot = New System.Windows.Forms.CheckBox()
        Me.Btn_TestMulti = New System.Windows.Forms.Button()
        Me.Btn_Deselect = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ComboSeq = New System.Windows.Forms.ComboBox()
        Me.Pbx_Lock = New System.Windows.Forms.PictureBox()
        Me.Lab_Version = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.UtilitiesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_AddAllCutPilots = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_CutAllPilots = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_RebuildConsecutive = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_DeleteThisFO = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_CopyThisFO = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_PasteCopiedFO = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_SetVersion = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_MsgOnAgain = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_Locking = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_TitleEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Defaults = New System.Windows.Forms.ToolStripMenuItem()
        Me.OutputToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Preview = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Print = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Dialog = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_WebFO = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_CSV = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_TextFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_OutputMultiple = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_Flags = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Highlight = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_ShowPnum = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_InclCutPilots = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_InclWUpilots = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_Logo = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Margin = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Info = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Rad_Level = New System.Windows.Forms.RadioButton()
        Me.Rad_Title = New System.Windows.Forms.RadioButton()
        Me.Lab_FoCopyPaste = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.OutputList = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Output_Preview = New System.Windows.Forms.ToolStripMenuItem()
        Me.Output_Print = New System.Windows.Forms.ToolStripMenuItem()
        Me.Output_Dialog = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.OutputWeb = New System.Windows.Forms.ToolStripMenuItem()
        Me.OutputCSV = New System.Windows.Forms.ToolStripMenuItem()
        Me.OutputTextFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.OutputMultiple = New System.Windows.Forms.ToolStripMenuItem()
        Me.Combo_RandHandle = New System.Windows.Forms.ComboBox()
        Me.Lab_Status = New System.Windows.Forms.Label()
        Me.LstV_Multis = New System.Windows.Forms.ListView()
        Me.Ident = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.NmbrOf = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.AcInfo = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Pan_Multi = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Timer_DropList = New System.Windows.Forms.Timer(Me.components)
        Me.Pan_Version = New System.Windows.Forms.Panel()
        Me.Btn_VerDiscard = New System.Windows.Forms.Button()
        Me.Btn_VerSave = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.UpDn_NewVer = New System.Windows.Forms.NumericUpDown()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Lab_VerCurrent = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.SaveList = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Menu_SaveStay = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_SaveExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_DiscardExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.Rad_Number = New System.Windows.Forms.RadioButton()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Pan_RevRandCopy.SuspendLayout()
        Me.Pan_FOchange.SuspendLayout()
        Me.CtxMenuRightClick.SuspendLayout()
        Me.Panel_BtmOfForm.SuspendLayout()
        Me.Pan_EdgeDown.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pan_MultiSeparation.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_SepPilots, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pbx_Lock, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.OutputList.SuspendLayout()
        Me.Pan_Multi.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Pan_Version.SuspendLayout()
        CType(Me.UpDn_NewVer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SaveList.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip_CSV
        '
        Me.ToolStrip_CSV.Name = "ToolStrip_CSV"
        Me.ToolStrip_CSV.Size = New System.Drawing.Size(263, 22)
        Me.ToolStrip_CSV.Text = "Make an Excel data file"
        '
        'ToolStrip_Print
        '
        Me.ToolStrip_Print.Name = "ToolStrip_Print"
        Me.ToolStrip_Print.Size = New System.Drawing.Size(263, 22)
        Me.ToolStrip_Print.Text = "Print                                     Ctrl + P"
        '
        'ToolStrip_Preview
        '
        Me.ToolStrip_Preview.Name = "ToolStrip_Preview"
        Me.ToolStrip_Preview.Size = New System.Drawing.Size(263, 22)
        Me.ToolStrip_Preview.Text = "Preview                                Ctrl + W"
        '
        'LstV_FlyOrd
        '
        Me.LstV_FlyOrd.AllowDrop = True
        Me.LstV_FlyOrd.BackColor = System.Drawing.Color.Ivory
        Me.LstV_FlyOrd.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Order, Me.Pno, Me.PtLev, Me.PilotName, Me.HorsDeConc, Me.AcType, Me.AcReg, Me.Repeats, Me.Team, Me.FunkSeq})
        Me.LstV_FlyOrd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LstV_FlyOrd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LstV_FlyOrd.FullRowSelect = True
        Me.LstV_FlyOrd.GridLines = True
        Me.LstV_FlyOrd.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.LstV_FlyOrd.HideSelection = False
        Me.LstV_FlyOrd.Location = New System.Drawing.Point(8, 130)
        Me.LstV_FlyOrd.Margin = New System.Windows.Forms.Padding(1)
        Me.LstV_FlyOrd.Name = "LstV_FlyOrd"
        Me.LstV_FlyOrd.Size = New System.Drawing.Size(558, 289)
        Me.LstV_FlyOrd.TabIndex = 548
        Me.LstV_FlyOrd.UseCompatibleStateImageBehavior = False
        Me.LstV_FlyOrd.View = System.Windows.Forms.View.Details
        '
        'Order
        '
        Me.Order.Text = "F/O"
        Me.Order.Width = 34
        '
        'Pno
        '
        Me.Pno.Text = "Pno"
        Me.Pno.Width = 0
        '
        'PtLev
        '
        Me.PtLev.Text = "Level"
        Me.PtLev.Width = 38
        '
        'PilotName
        '
        Me.PilotName.Text = "Pilots Name"
        Me.PilotName.Width = 150
        '
        'HorsDeConc
        '
        Me.HorsDeConc.DisplayIndex = 5
        Me.HorsDeConc.Text = "H/c"
        Me.HorsDeConc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.HorsDeConc.Width = 35
        '
        'AcType
        '
        Me.AcType.DisplayIndex = 6
        Me.AcType.Text = "A/c Type"
        Me.AcType.Width = 90
        '
        'AcReg
        '
        Me.AcReg.DisplayIndex = 7
        Me.AcReg.Text = "A/c Reg'n"
        Me.AcReg.Width = 75
        '
        'Repeats
        '
        Me.Repeats.DisplayIndex = 8
        Me.Repeats.Text = "Multi"
        Me.Repeats.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Repeats.Width = 35
        '
        'Team
        '
        Me.Team.DisplayIndex = 9
        Me.Team.Text = "Team"
        Me.Team.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Team.Width = 44
        '
        'FunkSeq
        '
        Me.FunkSeq.DisplayIndex = 4
        Me.FunkSeq.Text = "F/U"
        Me.FunkSeq.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FunkSeq.Width = 35
        '
        'Lab_RandomSorts
        '
        Me.Lab_RandomSorts.AutoSize = True
        Me.Lab_RandomSorts.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_RandomSorts.ForeColor = System.Drawing.Color.Teal
        Me.Lab_RandomSorts.Location = New System.Drawing.Point(186, 1)
        Me.Lab_RandomSorts.Name = "Lab_RandomSorts"
        Me.Lab_RandomSorts.Size = New System.Drawing.Size(47, 15)
        Me.Lab_RandomSorts.TabIndex = 226
        Me.Lab_RandomSorts.Text = "99999"
        Me.Lab_RandomSorts.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(260, 6)
        '
        'Pan_RevRandCopy
        '
        Me.Pan_RevRandCopy.Controls.Add(Me.Lab_Rsortstxt)
        Me.Pan_RevRandCopy.Controls.Add(Me.Lab_RandomSorts)
        Me.Pan_RevRandCopy.Controls.Add(Me.Btn_Reverse)
        Me.Pan_RevRandCopy.Controls.Add(Me.Btn_Randomise)
        Me.Pan_RevRandCopy.Location = New System.Drawing.Point(337, 68)
        Me.Pan_RevRandCopy.Name = "Pan_RevRandCopy"
        Me.Pan_RevRandCopy.Size = New System.Drawing.Size(236, 57)
        Me.Pan_RevRandCopy.TabIndex = 554
        '
        'Lab_Rsortstxt
        '
        Me.Lab_Rsortstxt.AutoSize = True
        Me.Lab_Rsortstxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_Rsortstxt.ForeColor = System.Drawing.Color.Teal
        Me.Lab_Rsortstxt.Location = New System.Drawing.Point(123, 4)
        Me.Lab_Rsortstxt.Name = "Lab_Rsortstxt"
        Me.Lab_Rsortstxt.Size = New System.Drawing.Size(66, 12)
        Me.Lab_Rsortstxt.TabIndex = 226
        Me.Lab_Rsortstxt.Text = "Random sorts:"
        Me.Lab_Rsortstxt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Btn_Reverse
        '
        Me.Btn_Reverse.BackgroundImage = CType(resources.GetObject("Btn_Reverse.BackgroundImage"), System.Drawing.Image)
        Me.Btn_Reverse.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_Reverse.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_Reverse.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Reverse.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn_Reverse.Location = New System.Drawing.Point(2, 17)
        Me.Btn_Reverse.Name = "Btn_Reverse"
        Me.Btn_Reverse.Size = New System.Drawing.Size(106, 37)
        Me.Btn_Reverse.TabIndex = 216
        Me.Btn_Reverse.Text = "Reverse the   " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "shown Flying Order"
        Me.Btn_Reverse.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Btn_Reverse, "Reverse the order of all" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the ranked Pilots in the list")
        Me.Btn_Reverse.UseVisualStyleBackColor = True
        '
        'Btn_Randomise
        '
        Me.Btn_Randomise.BackgroundImage = CType(resources.GetObject("Btn_Randomise.BackgroundImage"), System.Drawing.Image)
        Me.Btn_Randomise.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_Randomise.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_Randomise.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Randomise.ForeColor = System.Drawing.Color.Teal
        Me.Btn_Randomise.Location = New System.Drawing.Point(112, 17)
        Me.Btn_Randomise.Name = "Btn_Randomise"
        Me.Btn_Randomise.Size = New System.Drawing.Size(118, 37)
        Me.Btn_Randomise.TabIndex = 223
        Me.Btn_Randomise.Text = "Text is set" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "in code ..."
        Me.Btn_Randomise.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Btn_Randomise, "Randomise the order of all" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the ranked Pilots in the list.")
        Me.Btn_Randomise.UseVisualStyleBackColor = True
        '
        'Pan_FOchange
        '
        Me.Pan_FOchange.Controls.Add(Me.Btn_WarmUp)
        Me.Pan_FOchange.Controls.Add(Me.Btn_First)
        Me.Pan_FOchange.Controls.Add(Me.Btn_Last)
        Me.Pan_FOchange.Controls.Add(Me.Btn_Up)
        Me.Pan_FOchange.Controls.Add(Me.Btn_Down)
        Me.Pan_FOchange.Controls.Add(Me.Btn_CutPilots)
        Me.Pan_FOchange.Controls.Add(Me.Btn_AddRank)
        Me.Pan_FOchange.Location = New System.Drawing.Point(1, 78)
        Me.Pan_FOchange.Name = "Pan_FOchange"
        Me.Pan_FOchange.Size = New System.Drawing.Size(307, 46)
        Me.Pan_FOchange.TabIndex = 553
        '
        'Btn_WarmUp
        '
        Me.Btn_WarmUp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_WarmUp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_WarmUp.ForeColor = System.Drawing.Color.DarkBlue
        Me.Btn_WarmUp.Location = New System.Drawing.Point(166, 9)
        Me.Btn_WarmUp.Name = "Btn_WarmUp"
        Me.Btn_WarmUp.Size = New System.Drawing.Size(83, 35)
        Me.Btn_WarmUp.TabIndex = 215
        Me.Btn_WarmUp.Text = "Set a pilot as" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Warm-Up only"
        Me.ToolTip1.SetToolTip(Me.Btn_WarmUp, "Sets selected pilots to Warm-Up status" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "a" &
        "t the top of the list, with no F/O ranking" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "A pilot already set to" &
        " Warm-Up status will" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "be reset to Cut at the bottom of the l" &
        "ist")
        Me.Btn_WarmUp.UseVisualStyleBackColor = True
        '
        'Btn_First
        '
        Me.Btn_First.BackgroundImage = CType(resources.GetObject("Btn_First.BackgroundImage"), System.Drawing.Image)
        Me.Btn_First.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Btn_First.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_First.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_First.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn_First.Location = New System.Drawing.Point(281, 1)
        Me.Btn_First.Name = "Btn_First"
        Me.Btn_First.Size = New System.Drawing.Size(23, 21)
        Me.Btn_First.TabIndex = 212
        Me.ToolTip1.SetToolTip(Me.Btn_First, "Move the selected Pilot(s) to the TOP line")
        Me.Btn_First.UseVisualStyleBackColor = True
        '
        'Btn_Last
        '
        Me.Btn_Last.BackgroundImage = CType(resources.GetObject("Btn_Last.BackgroundImage"), System.Drawing.Image)
        Me.Btn_Last.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Btn_Last.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_Last.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Last.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn_Last.Location = New System.Drawing.Point(281, 23)
        Me.Btn_Last.Name = "Btn_Last"
        Me.Btn_Last.Size = New System.Drawing.Size(23, 21)
        Me.Btn_Last.TabIndex = 214
        Me.Btn_Last.Text = "l"
        Me.ToolTip1.SetToolTip(Me.Btn_Last, "Move the selected Pilot(s) to the BOTTOM line")
        Me.Btn_Last.UseVisualStyleBackColor = True
        '
        'Btn_Up
        '
        Me.Btn_Up.BackgroundImage = CType(resources.GetObject("Btn_Up.BackgroundImage"), System.Drawing.Image)
        Me.Btn_Up.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Btn_Up.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_Up.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Up.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn_Up.Location = New System.Drawing.Point(257, 1)
        Me.Btn_Up.Name = "Btn_Up"
        Me.Btn_Up.Size = New System.Drawing.Size(23, 21)
        Me.Btn_Up.TabIndex = 218
        Me.ToolTip1.SetToolTip(Me.Btn_Up, "Move the selected Pilot(s) Up one" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "line.  Ctrl(Up-key) does this too." &
        "")
        Me.Btn_Up.UseVisualStyleBackColor = True
        '
        'Btn_Down
        '
        Me.Btn_Down.BackgroundImage = CType(resources.GetObject("Btn_Down.BackgroundImage"), System.Drawing.Image)
        Me.Btn_Down.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Btn_Down.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_Down.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Down.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn_Down.Location = New System.Drawing.Point(257, 23)
        Me.Btn_Down.Name = "Btn_Down"
        Me.Btn_Down.Size = New System.Drawing.Size(23, 21)
        Me.Btn_Down.TabIndex = 217
        Me.ToolTip1.SetToolTip(Me.Btn_Down, "Move the selected Pilot(s) Down one" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "line. Ctrl(Down-key) does this too." &
        "")
        Me.Btn_Down.UseVisualStyleBackColor = True
        '
        'Btn_CutPilots
        '
        Me.Btn_CutPilots.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_CutPilots.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_CutPilots.ForeColor = System.Drawing.Color.DarkRed
        Me.Btn_CutPilots.Image = CType(resources.GetObject("Btn_CutPilots.Image"), System.Drawing.Image)
        Me.Btn_CutPilots.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Btn_CutPilots.Location = New System.Drawing.Point(87, 9)
        Me.Btn_CutPilots.Name = "Btn_CutPilots"
        Me.Btn_CutPilots.Size = New System.Drawing.Size(76, 35)
        Me.Btn_CutPilots.TabIndex = 213
        Me.Btn_CutPilots.Text = "Cut a pilot" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "from F/Order"
        Me.Btn_CutPilots.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Btn_CutPilots, """Cuts"" selected Pilots from ranking in Flying Orders" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "They are shown" &
        " grey here but excluded from reports")
        Me.Btn_CutPilots.UseVisualStyleBackColor = True
        '
        'Btn_AddRank
        '
        Me.Btn_AddRank.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_AddRank.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_AddRank.ForeColor = System.Drawing.Color.DarkGreen
        Me.Btn_AddRank.Image = CType(resources.GetObject("Btn_AddRank.Image"), System.Drawing.Image)
        Me.Btn_AddRank.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Btn_AddRank.Location = New System.Drawing.Point(7, 9)
        Me.Btn_AddRank.Name = "Btn_AddRank"
        Me.Btn_AddRank.Size = New System.Drawing.Size(77, 35)
        Me.Btn_AddRank.TabIndex = 211
        Me.Btn_AddRank.Text = "Add a pilot into F/Order"
        Me.Btn_AddRank.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Btn_AddRank, "Puts selected Pilots into the ranking in Flying Orders" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Also i" &
        "nserts the Flying Order numbers if they are blank")
        Me.Btn_AddRank.UseVisualStyleBackColor = True
        '
        'ToolStrip_AddAllCutPilots
        '
        Me.ToolStrip_AddAllCutPilots.Name = "ToolStrip_AddAllCutPilots"
        Me.ToolStrip_AddAllCutPilots.Size = New System.Drawing.Size(263, 22)
        Me.ToolStrip_AddAllCutPilots.Text = "Add all Cut pilots into the Flying Order"
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'ToolStrip_SaveClose
        '
        Me.ToolStrip_SaveClose.Name = "ToolStrip_SaveClose"
        Me.ToolStrip_SaveClose.Size = New System.Drawing.Size(263, 22)
        Me.ToolStrip_SaveClose.Text = "Save and Close                          Ctrl + S"
        '
        'CtxMenuRightClick
        '
        Me.CtxMenuRightClick.BackColor = System.Drawing.Color.Honeydew
        Me.CtxMenuRightClick.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CtxMenuRightClick.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStrip_Preview, Me.ToolStrip_Print, Me.ToolStrip_Dialog, Me.ToolStrip_Logo, Me.ToolStripMultipleFO, Me.ToolStrip_PrintPageSizeAndMargins, Me.ToolStripSeparator9, Me.ToolStrip_Flags, Me.ToolStrip_Highlight, Me.ToolStrip_ShowPnum, Me.ToolStrip_InclCutPilots, Me.ToolStripSeparator1, Me.ToolStrip_Web, Me.ToolStrip_CSV, Me.ToolStripSeparator6, Me.ToolStrip_AddAllCutPilots, Me.ToolStrip_CutAllPilots, Me.ToolStripMenuItem2, Me.ToolStrip_DeleteThisFO, Me.ToolStrip_SetVersion, Me.ToolStripSeparator3, Me.CtxMenu_Locking, Me.ToolStrip_UserOptions, Me.ToolStrip_HelpSystem, Me.ToolStripSeparator2, Me.ToolStrip_SaveClose})
        Me.CtxMenuRightClick.Name = "ContextMenuStrip1"
        Me.CtxMenuRightClick.ShowImageMargin = False
        Me.CtxMenuRightClick.Size = New System.Drawing.Size(264, 496)
        '
        'ToolStrip_Dialog
        '
        Me.ToolStrip_Dialog.Name = "ToolStrip_Dialog"
        Me.ToolStrip_Dialog.Size = New System.Drawing.Size(263, 22)
        Me.ToolStrip_Dialog.Text = "Print dialog                           Ctrl + D"
        '
        'ToolStrip_Logo
        '
        Me.ToolStrip_Logo.Name = "ToolStrip_Logo"
        Me.ToolStrip_Logo.Size = New System.Drawing.Size(263, 22)
        Me.ToolStrip_Logo.Text = "Logo control"
        '
        'ToolStripMultipleFO
        '
        Me.ToolStripMultipleFO.Name = "ToolStripMultipleFO"
        Me.ToolStripMultipleFO.Size = New System.Drawing.Size(263, 22)
        Me.ToolStripMultipleFO.Text = "Multiple Flying Orders"
        '
        'ToolStrip_PrintPageSizeAndMargins
        '
        Me.ToolStrip_PrintPageSizeAndMargins.Name = "ToolStrip_PrintPageSizeAndMargins"
        Me.ToolStrip_PrintPageSizeAndMargins.Size = New System.Drawing.Size(263, 22)
        Me.ToolStrip_PrintPageSizeAndMargins.Text = "Print page size and margins"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(260, 6)
        '
        'ToolStrip_Flags
        '
        Me.ToolStrip_Flags.Name = "ToolStrip_Flags"
        Me.ToolStrip_Flags.Size = New System.Drawing.Size(263, 22)
        Me.ToolStrip_Flags.Text = "Team flags on - click to turn off"
        '
        'ToolStrip_Highlight
        '
        Me.ToolStrip_Highlight.Name = "ToolStrip_Highlight"
        Me.ToolStrip_Highlight.Size = New System.Drawing.Size(263, 22)
        Me.ToolStrip_Highlight.Text = "Print highlighter on - click to turn off"
        '
        'ToolStrip_ShowPnum
        '
        Me.ToolStrip_ShowPnum.Name = "ToolStrip_ShowPnum"
        Me.ToolStrip_ShowPnum.Size = New System.Drawing.Size(263, 22)
        Me.ToolStrip_ShowPnum.Text = "Show the DRARATIA pilot number - click to Hide"
        '
        'ToolStrip_InclCutPilots
        '
        Me.ToolStrip_InclCutPilots.Name = "ToolStrip_InclCutPilots"
        Me.ToolStrip_InclCutPilots.Size = New System.Drawing.Size(263, 22)
        Me.ToolStrip_InclCutPilots.Text = "Include 'Cut' pilots in Output - click to exclude"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(260, 6)
        '
        'ToolStrip_Web
        '
        Me.ToolStrip_Web.Name = "ToolStrip_Web"
        Me.ToolStrip_Web.Size = New System.Drawing.Size(263, 22)
        Me.ToolStrip_Web.Text = "Make a Web HTML file"
        '
        'ToolStrip_CutAllPilots
        '
        Me.ToolStrip_CutAllPilots.Name = "ToolStrip_CutAllPilots"
        Me.ToolStrip_CutAllPilots.Size = New System.Drawing.Size(263, 22)
        Me.ToolStrip_CutAllPilots.Text = "Set all Pilots in this Flying Order to Cut"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(263, 22)
        Me.ToolStripMenuItem2.Text = "Renumber a Flying Order with gaps"
        '
        'ToolStrip_DeleteThisFO
        '
        Me.ToolStrip_DeleteThisFO.Name = "ToolStrip_DeleteThisFO"
        Me.ToolStrip_DeleteThisFO.Size = New System.Drawing.Size(263, 22)
        Me.ToolStrip_DeleteThisFO.Text = "Delete this Flying Order from the file"
        '
        'ToolStrip_SetVersion
        '
        Me.ToolStrip_SetVersion.Name = "ToolStrip_SetVersion"
        Me.ToolStrip_SetVersion.Size = New System.Drawing.Size(263, 22)
        Me.ToolStrip_SetVersion.Text = "Set a Version Number for this Flying Order"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(260, 6)
        '
        'CtxMenu_Locking
        '
        Me.CtxMenu_Locking.Name = "CtxMenu_Locking"
        Me.CtxMenu_Locking.Size = New System.Drawing.Size(263, 22)
        Me.CtxMenu_Locking.Text = "Lock or Unlock Sequences"
        '
        'ToolStrip_UserOptions
        '
        Me.ToolStrip_UserOptions.Name = "ToolStrip_UserOptions"
        Me.ToolStrip_UserOptions.Size = New System.Drawing.Size(263, 22)
        Me.ToolStrip_UserOptions.Text = "Contest settings and defaults"
        '
        'ToolStrip_HelpSystem
        '
        Me.ToolStrip_HelpSystem.Name = "ToolStrip_HelpSystem"
        Me.ToolStrip_HelpSystem.Size = New System.Drawing.Size(263, 22)
        Me.ToolStrip_HelpSystem.Text = "Instructions for this form"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(260, 6)
        '
        'Lab_SeqStyle
        '
        Me.Lab_SeqStyle.AutoSize = True
        Me.Lab_SeqStyle.BackColor = System.Drawing.Color.Transparent
        Me.Lab_SeqStyle.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lab_SeqStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_SeqStyle.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_SeqStyle.Location = New System.Drawing.Point(14, 68)
        Me.Lab_SeqStyle.Name = "Lab_SeqStyle"
        Me.Lab_SeqStyle.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lab_SeqStyle.Size = New System.Drawing.Size(207, 12)
        Me.Lab_SeqStyle.TabIndex = 561
        Me.Lab_SeqStyle.Text = "Sequence type and FP setting - text set in code ..."
        Me.Lab_SeqStyle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(11, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 13)
        Me.Label1.TabIndex = 557
        Me.Label1.Text = "Sequence or Group"
        '
        'Panel_BtmOfForm
        '
        Me.Panel_BtmOfForm.Controls.Add(Me.Pan_EdgeDown)
        Me.Panel_BtmOfForm.Controls.Add(Me.Btn_Output)
        Me.Panel_BtmOfForm.Controls.Add(Me.Btn_CloseForm)
        Me.Panel_BtmOfForm.Controls.Add(Me.Pan_MultiSeparation)
        Me.Panel_BtmOfForm.Location = New System.Drawing.Point(5, 421)
        Me.Panel_BtmOfForm.Name = "Panel_BtmOfForm"
        Me.Panel_BtmOfForm.Size = New System.Drawing.Size(570, 66)
        Me.Panel_BtmOfForm.TabIndex = 551
        '
        'Pan_EdgeDown
        '
        Me.Pan_EdgeDown.Controls.Add(Me.PictureBox2)
        Me.Pan_EdgeDown.Controls.Add(Me.Label8)
        Me.Pan_EdgeDown.Controls.Add(Me.Lab_HeightExt)
        Me.Pan_EdgeDown.Location = New System.Drawing.Point(410, 46)
        Me.Pan_EdgeDown.Name = "Pan_EdgeDown"
        Me.Pan_EdgeDown.Size = New System.Drawing.Size(158, 20)
        Me.Pan_EdgeDown.TabIndex = 577
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.InitialImage = Nothing
        Me.PictureBox2.Location = New System.Drawing.Point(50, 5)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(11, 13)
        Me.PictureBox2.TabIndex = 577
        Me.PictureBox2.TabStop = False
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
        'Btn_Output
        '
        Me.Btn_Output.ForeColor = System.Drawing.Color.DarkBlue
        Me.Btn_Output.Image = CType(resources.GetObject("Btn_Output.Image"), System.Drawing.Image)
        Me.Btn_Output.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_Output.Location = New System.Drawing.Point(129, 34)
        Me.Btn_Output.Name = "Btn_Output"
        Me.Btn_Output.Size = New System.Drawing.Size(91, 23)
        Me.Btn_Output.TabIndex = 572
        Me.Btn_Output.Text = "     Output ..."
        Me.Btn_Output.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_Output.UseVisualStyleBackColor = True
        '
        'Btn_CloseForm
        '
        Me.Btn_CloseForm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn_CloseForm.Image = CType(resources.GetObject("Btn_CloseForm.Image"), System.Drawing.Image)
        Me.Btn_CloseForm.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Btn_CloseForm.Location = New System.Drawing.Point(4, 34)
        Me.Btn_CloseForm.Name = "Btn_CloseForm"
        Me.Btn_CloseForm.Size = New System.Drawing.Size(120, 23)
        Me.Btn_CloseForm.TabIndex = 571
        Me.Btn_CloseForm.Text = "Save • Stay / Exit"
        Me.Btn_CloseForm.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Btn_CloseForm, "Save all changes and go" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "back to the Main Form")
        Me.Btn_CloseForm.UseVisualStyleBackColor = True
        '
        'Pan_MultiSeparation
        '
        Me.Pan_MultiSeparation.Controls.Add(Me.PictureBox1)
        Me.Pan_MultiSeparation.Controls.Add(Me.NUD_SepPilots)
        Me.Pan_MultiSeparation.Controls.Add(Me.Chk_MultiPilot)
        Me.Pan_MultiSeparation.Controls.Add(Me.Btn_TestMulti)
        Me.Pan_MultiSeparation.Controls.Add(Me.Btn_Deselect)
        Me.Pan_MultiSeparation.Location = New System.Drawing.Point(2, 3)
        Me.Pan_MultiSeparation.Name = "Pan_MultiSeparation"
        Me.Pan_MultiSeparation.Size = New System.Drawing.Size(564, 27)
        Me.Pan_MultiSeparation.TabIndex = 225
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(156, 5)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(23, 16)
        Me.PictureBox1.TabIndex = 583
        Me.PictureBox1.TabStop = False
        '
        'NUD_SepPilots
        '
        Me.NUD_SepPilots.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUD_SepPilots.ForeColor = System.Drawing.Color.Purple
        Me.NUD_SepPilots.Location = New System.Drawing.Point(182, 3)
        Me.NUD_SepPilots.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.NUD_SepPilots.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUD_SepPilots.Name = "NUD_SepPilots"
        Me.NUD_SepPilots.Size = New System.Drawing.Size(32, 20)
        Me.NUD_SepPilots.TabIndex = 220
        Me.NUD_SepPilots.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.NUD_SepPilots, "Set to the number of other aircraft" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to fly between multiple flights of" &
        Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "aircraft with the same registrations")
        Me.NUD_SepPilots.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Chk_MultiPilot
        '
        Me.Chk_MultiPilot.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_MultiPilot.ForeColor = System.Drawing.Color.Purple
        Me.Chk_MultiPilot.Location = New System.Drawing.Point(-2, 3)
        Me.Chk_MultiPilot.Name = "Chk_MultiPilot"
        Me.Chk_MultiPilot.Padding = New System.Windows.Forms.Padding(4, 2, 2, 0)
        Me.Chk_MultiPilot.Size = New System.Drawing.Size(167, 19)
        Me.Chk_MultiPilot.TabIndex = 222
        Me.Chk_MultiPilot.Text = "Multiple Pilot A/c separation"
        Me.ToolTip1.SetToolTip(Me.Chk_MultiPilot, "Tick to separate multiple pilot aeroplanes." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Do NOT use this feature at C" &
        "IVA events" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "where the F/Order must be truly random")
        Me.Chk_MultiPilot.UseVisualStyleBackColor = True
        '
        'Btn_TestMulti
        '
        Me.Btn_TestMulti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_TestMulti.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_TestMulti.ForeColor = System.Drawing.Color.Purple
        Me.Btn_TestMulti.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_TestMulti.Location = New System.Drawing.Point(221, 2)
        Me.Btn_TestMulti.Name = "Btn_TestMulti"
        Me.Btn_TestMulti.Size = New System.Drawing.Size(168, 22)
        Me.Btn_TestMulti.TabIndex = 221
        Me.Btn_TestMulti.Text = "Test if this separation is possible"
        Me.ToolTip1.SetToolTip(Me.Btn_TestMulti, "Check to see if it is possible to achieve this multi-pilot" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "separation " &
        "with the currently displayed Flying Order")
        Me.Btn_TestMulti.UseVisualStyleBackColor = True
        '
        'Btn_Deselect
        '
        Me.Btn_Deselect.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_Deselect.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Deselect.ForeColor = System.Drawing.Color.DarkRed
        Me.Btn_Deselect.Image = CType(resources.GetObject("Btn_Deselect.Image"), System.Drawing.Image)
        Me.Btn_Deselect.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_Deselect.Location = New System.Drawing.Point(460, 2)
        Me.Btn_Deselect.Name = "Btn_Deselect"
        Me.Btn_Deselect.Size = New System.Drawing.Size(101, 22)
        Me.Btn_Deselect.TabIndex = 208
        Me.Btn_Deselect.Text = "Clear selections"
        Me.Btn_Deselect.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Btn_Deselect, "De-select all lines in the table")
        Me.Btn_Deselect.UseVisualStyleBackColor = True
        '
        'ComboSeq
        '
        Me.ComboSeq.BackColor = System.Drawing.Color.Honeydew
        Me.ComboSeq.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboSeq.DropDownWidth = 250
        Me.ComboSeq.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboSeq.FormattingEnabled = True
        Me.ComboSeq.Location = New System.Drawing.Point(10, 46)
        Me.ComboSeq.MaxDropDownItems = 15
        Me.ComboSeq.Name = "ComboSeq"
        Me.ComboSeq.Size = New System.Drawing.Size(294, 21)
        Me.ComboSeq.TabIndex = 556
        Me.ToolTip1.SetToolTip(Me.ComboSeq, "Select the target Sequence to see / set the Flying Order")
        '
        'Pbx_Lock
        '
        Me.Pbx_Lock.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Pbx_Lock.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Pbx_Lock.Location = New System.Drawing.Point(310, 45)
        Me.Pbx_Lock.Name = "Pbx_Lock"
        Me.Pbx_Lock.Size = New System.Drawing.Size(23, 23)
        Me.Pbx_Lock.TabIndex = 575
        Me.Pbx_Lock.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Pbx_Lock, "Change sequence" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Lock/Unlock state")
        '
        'Lab_Version
        '
        Me.Lab_Version.AutoSize = True
        Me.Lab_Version.BackColor = System.Drawing.Color.Transparent
        Me.Lab_Version.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Lab_Version.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_Version.ForeColor = System.Drawing.Color.DarkRed
        Me.Lab_Version.Location = New System.Drawing.Point(4, 3)
        Me.Lab_Version.Name = "Lab_Version"
        Me.Lab_Version.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lab_Version.Size = New System.Drawing.Size(70, 12)
        Me.Lab_Version.TabIndex = 561
        Me.Lab_Version.Text = "F/O 1st Version"
        Me.Lab_Version.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.Lab_Version, "Set or update a Version" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "number for this Flying Order")
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.MenuStrip1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UtilitiesToolStripMenuItem, Me.OutputToolStripMenuItem, Me.Menu_Info})
        Me.MenuStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(773, 24)
        Me.MenuStrip1.TabIndex = 552
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'UtilitiesToolStripMenuItem
        '
        Me.UtilitiesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_AddAllCutPilots, Me.Menu_CutAllPilots, Me.Menu_RebuildConsecutive, Me.Menu_DeleteThisFO, Me.ToolStripSeparator14, Me.Menu_CopyThisFO, Me.Menu_PasteCopiedFO, Me.ToolStripSeparator12, Me.Menu_SetVersion, Me.Menu_MsgOnAgain, Me.ToolStripSeparator8, Me.Menu_Locking, Me.Menu_TitleEdit, Me.Menu_Defaults})
        Me.UtilitiesToolStripMenuItem.Image = My.Resources.Resources.menu_toolbox1
        Me.UtilitiesToolStripMenuItem.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.UtilitiesToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.UtilitiesToolStripMenuItem.Name = "UtilitiesToolStripMenuItem"
        Me.UtilitiesToolStripMenuItem.Size = New System.Drawing.Size(72, 20)
        Me.UtilitiesToolStripMenuItem.Text = "Toolbox"
        '
        'Menu_AddAllCutPilots
        '
        Me.Menu_AddAllCutPilots.Image = CType(resources.GetObject("Menu_AddAllCutPilots.Image"), System.Drawing.Image)
        Me.Menu_AddAllCutPilots.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Menu_AddAllCutPilots.Name = "Menu_AddAllCutPilots"
        Me.Menu_AddAllCutPilots.Size = New System.Drawing.Size(315, 22)
        Me.Menu_AddAllCutPilots.Text = "Put all pilots into the Flying Order"
        '
        'Menu_CutAllPilots
        '
        Me.Menu_CutAllPilots.Image = CType(resources.GetObject("Menu_CutAllPilots.Image"), System.Drawing.Image)
        Me.Menu_CutAllPilots.Name = "Menu_CutAllPilots"
        Me.Menu_CutAllPilots.Size = New System.Drawing.Size(315, 22)
        Me.Menu_CutAllPilots.Text = "Set all Pilots in this Flying Order to Cut"
        '
        'Menu_RebuildConsecutive
        '
        Me.Menu_RebuildConsecutive.Image = CType(resources.GetObject("Menu_RebuildConsecutive.Image"), System.Drawing.Image)
        Me.Menu_RebuildConsecutive.Name = "Menu_RebuildConsecutive"
        Me.Menu_RebuildConsecutive.Size = New System.Drawing.Size(315, 22)
        Me.Menu_RebuildConsecutive.Text = "Renumber a Flying Order to remove gaps"
        '
        'Menu_DeleteThisFO
        '
        Me.Menu_DeleteThisFO.Image = CType(resources.GetObject("Menu_DeleteThisFO.Image"), System.Drawing.Image)
        Me.Menu_DeleteThisFO.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Menu_DeleteThisFO.Name = "Menu_DeleteThisFO"
        Me.Menu_DeleteThisFO.Size = New System.Drawing.Size(315, 22)
        Me.Menu_DeleteThisFO.Text = "Delete this Flying Order from the file"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(312, 6)
        '
        'Menu_CopyThisFO
        '
        Me.Menu_CopyThisFO.Image = CType(resources.GetObject("Menu_CopyThisFO.Image"), System.Drawing.Image)
        Me.Menu_CopyThisFO.Name = "Menu_CopyThisFO"
        Me.Menu_CopyThisFO.Size = New System.Drawing.Size(315, 22)
        Me.Menu_CopyThisFO.Text = "Copy this Flying Order"
        '
        'Menu_PasteCopiedFO
        '
        Me.Menu_PasteCopiedFO.Image = CType(resources.GetObject("Menu_PasteCopiedFO.Image"), System.Drawing.Image)
        Me.Menu_PasteCopiedFO.Name = "Menu_PasteCopiedFO"
        Me.Menu_PasteCopiedFO.Size = New System.Drawing.Size(315, 22)
        Me.Menu_PasteCopiedFO.Text = "Paste the copied Flying Order"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(312, 6)
        '
        'Menu_SetVersion
        '
        Me.Menu_SetVersion.Image = CType(resources.GetObject("Menu_SetVersion.Image"), System.Drawing.Image)
        Me.Menu_SetVersion.Name = "Menu_SetVersion"
        Me.Menu_SetVersion.Size = New System.Drawing.Size(315, 22)
        Me.Menu_SetVersion.Text = "Set a Version Number for this Flying Order"
        '
        'Menu_MsgOnAgain
        '
        Me.Menu_MsgOnAgain.Image = CType(resources.GetObject("Menu_MsgOnAgain.Image"), System.Drawing.Image)
        Me.Menu_MsgOnAgain.Name = "Menu_MsgOnAgain"
        Me.Menu_MsgOnAgain.Size = New System.Drawing.Size(315, 22)
        Me.Menu_MsgOnAgain.Text = "Turn the Flying Order instruction message On again"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(312, 6)
        '
        'Menu_Locking
        '
        Me.Menu_Locking.Image = CType(resources.GetObject("Menu_Locking.Image"), System.Drawing.Image)
        Me.Menu_Locking.Name = "Menu_Locking"
        Me.Menu_Locking.Size = New System.Drawing.Size(315, 22)
        Me.Menu_Locking.Text = "Lock or Unlock Sequences"
        '
        'Menu_TitleEdit
        '
        Me.Menu_TitleEdit.Name = "Menu_TitleEdit"
        Me.Menu_TitleEdit.Size = New System.Drawing.Size(315, 22)
        Me.Menu_TitleEdit.Text = "Output title editing (set in code)"
        '
        'Menu_Defaults
        '
        Me.Menu_Defaults.Image = CType(resources.GetObject("Menu_Defaults.Image"), System.Drawing.Image)
        Me.Menu_Defaults.Name = "Menu_Defaults"
        Me.Menu_Defaults.Size = New System.Drawing.Size(315, 22)
        Me.Menu_Defaults.Text = "Settings and Defaults in this Contest file"
        '
        'OutputToolStripMenuItem
        '
        Me.OutputToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_Preview, Me.Menu_Print, Me.Menu_Dialog, Me.ToolStripSeparator4, Me.Menu_WebFO, Me.Menu_CSV, Me.Menu_TextFile, Me.ToolStripSeparator7, Me.Menu_OutputMultiple, Me.ToolStripSeparator13, Me.Menu_Flags, Me.Menu_Highlight, Me.Menu_ShowPnum, Me.Menu_InclCutPilots, Me.Menu_InclWUpilots, Me.ToolStripSeparator10, Me.Menu_Logo, Me.Menu_Margin})
        Me.OutputToolStripMenuItem.Image = My.Resources.Resources.menu_output2
        Me.OutputToolStripMenuItem.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OutputToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.OutputToolStripMenuItem.Name = "OutputToolStripMenuItem"
        Me.OutputToolStripMenuItem.Size = New System.Drawing.Size(62, 20)
        Me.OutputToolStripMenuItem.Text = "Output"
        '
        'Menu_Preview
        '
        Me.Menu_Preview.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Menu_Preview.Image = CType(resources.GetObject("Menu_Preview.Image"), System.Drawing.Image)
        Me.Menu_Preview.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Menu_Preview.Name = "Menu_Preview"
        Me.Menu_Preview.Size = New System.Drawing.Size(325, 22)
        Me.Menu_Preview.Text = "This Flying Order:    Preview                           Ctrl + W"
        '
        'Menu_Print
        '
        Me.Menu_Print.Image = CType(resources.GetObject("Menu_Print.Image"), System.Drawing.Image)
        Me.Menu_Print.Name = "Menu_Print"
        Me.Menu_Print.Size = New System.Drawing.Size(325, 22)
        Me.Menu_Print.Text = "          . . .                Print                                Ctrl + P"
        '
        'Menu_Dialog
        '
        Me.Menu_Dialog.Image = CType(resources.GetObject("Menu_Dialog.Image"), System.Drawing.Image)
        Me.Menu_Dialog.Name = "Menu_Dialog"
        Me.Menu_Dialog.Size = New System.Drawing.Size(325, 22)
        Me.Menu_Dialog.Text = "          . . .                Print dialog                      Ctrl + D"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(322, 6)
        '
        'Menu_WebFO
        '
        Me.Menu_WebFO.Image = CType(resources.GetObject("Menu_WebFO.Image"), System.Drawing.Image)
        Me.Menu_WebFO.Name = "Menu_WebFO"
        Me.Menu_WebFO.Size = New System.Drawing.Size(325, 22)
        Me.Menu_WebFO.Text = "          . . .                Make a Web file"
        '
        'Menu_CSV
        '
        Me.Menu_CSV.Image = CType(resources.GetObject("Menu_CSV.Image"), System.Drawing.Image)
        Me.Menu_CSV.Name = "Menu_CSV"
        Me.Menu_CSV.Size = New System.Drawing.Size(325, 22)
        Me.Menu_CSV.Text = "          . . .                Make an Excel data file"
        '
        'Menu_TextFile
        '
        Me.Menu_TextFile.Image = CType(resources.GetObject("Menu_TextFile.Image"), System.Drawing.Image)
        Me.Menu_TextFile.Name = "Menu_TextFile"
        Me.Menu_TextFile.Size = New System.Drawing.Size(325, 22)
        Me.Menu_TextFile.Text = "          . . .                Make a Text file"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(322, 6)
        '
        'Menu_OutputMultiple
        '
        Me.Menu_OutputMultiple.Image = CType(resources.GetObject("Menu_OutputMultiple.Image"), System.Drawing.Image)
        Me.Menu_OutputMultiple.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Menu_OutputMultiple.Name = "Menu_OutputMultiple"
        Me.Menu_OutputMultiple.Size = New System.Drawing.Size(325, 22)
        Me.Menu_OutputMultiple.Text = "Output several Flying Orders together in one series"
        Me.Menu_OutputMultiple.ToolTipText = "Make a single Print-Out with several" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Flying Orders for different seq" &
    "uences"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(322, 6)
        '
        'Menu_Flags
        '
        Me.Menu_Flags.Name = "Menu_Flags"
        Me.Menu_Flags.Size = New System.Drawing.Size(325, 22)
        Me.Menu_Flags.Text = "Team flags on - click to turn off"
        '
        'Menu_Highlight
        '
        Me.Menu_Highlight.Name = "Menu_Highlight"
        Me.Menu_Highlight.Size = New System.Drawing.Size(325, 22)
        Me.Menu_Highlight.Text = "Print highlighter on - click to turn off"
        '
        'Menu_ShowPnum
        '
        Me.Menu_ShowPnum.Name = "Menu_ShowPnum"
        Me.Menu_ShowPnum.Size = New System.Drawing.Size(325, 22)
        Me.Menu_ShowPnum.Text = "Show the DRARATIA pilot number - click to Hide"
        '
        'Menu_InclCutPilots
        '
        Me.Menu_InclCutPilots.Name = "Menu_InclCutPilots"
        Me.Menu_InclCutPilots.Size = New System.Drawing.Size(325, 22)
        Me.Menu_InclCutPilots.Text = "Include 'Cut' pilots in Output - click to exclude"
        '
        'Menu_InclWUpilots
        '
        Me.Menu_InclWUpilots.Name = "Menu_InclWUpilots"
        Me.Menu_InclWUpilots.Size = New System.Drawing.Size(325, 22)
        Me.Menu_InclWUpilots.Text = "Include Warm-Up pilots in Results - click to exclude"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(322, 6)
        '
        'Menu_Logo
        '
        Me.Menu_Logo.Image = CType(resources.GetObject("Menu_Logo.Image"), System.Drawing.Image)
        Me.Menu_Logo.Name = "Menu_Logo"
        Me.Menu_Logo.Size = New System.Drawing.Size(325, 22)
        Me.Menu_Logo.Text = "Logo control"
        '
        'Menu_Margin
        '
        Me.Menu_Margin.Image = CType(resources.GetObject("Menu_Margin.Image"), System.Drawing.Image)
        Me.Menu_Margin.Name = "Menu_Margin"
        Me.Menu_Margin.Size = New System.Drawing.Size(325, 22)
        Me.Menu_Margin.Text = "Print page size and margins"
        '
        'Menu_Info
        '
        Me.Menu_Info.AutoToolTip = True
        Me.Menu_Info.Image = My.Resources.Resources.menu_help1
        Me.Menu_Info.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Menu_Info.Name = "Menu_Info"
        Me.Menu_Info.Size = New System.Drawing.Size(57, 20)
        Me.Menu_Info.Text = "Help"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label2.Location = New System.Drawing.Point(111, 31)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(34, 12)
        Me.Label2.TabIndex = 561
        Me.Label2.Text = "Sort by"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Rad_Level
        '
        Me.Rad_Level.AutoSize = True
        Me.Rad_Level.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Rad_Level.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rad_Level.ForeColor = System.Drawing.Color.DarkBlue
        Me.Rad_Level.Location = New System.Drawing.Point(207, 29)
        Me.Rad_Level.Name = "Rad_Level"
        Me.Rad_Level.Size = New System.Drawing.Size(46, 16)
        Me.Rad_Level.TabIndex = 564
        Me.Rad_Level.TabStop = True
        Me.Rad_Level.Text = "Level"
        Me.Rad_Level.UseVisualStyleBackColor = True
        '
        'Rad_Title
        '
        Me.Rad_Title.AutoSize = True
        Me.Rad_Title.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Rad_Title.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rad_Title.ForeColor = System.Drawing.Color.DarkBlue
        Me.Rad_Title.Location = New System.Drawing.Point(256, 29)
        Me.Rad_Title.Name = "Rad_Title"
        Me.Rad_Title.Size = New System.Drawing.Size(40, 16)
        Me.Rad_Title.TabIndex = 564
        Me.Rad_Title.TabStop = True
        Me.Rad_Title.Text = "Title"
        Me.Rad_Title.UseVisualStyleBackColor = True
        '
        'Lab_FoCopyPaste
        '
        Me.Lab_FoCopyPaste.AutoSize = True
        Me.Lab_FoCopyPaste.BackColor = System.Drawing.Color.PapayaWhip
        Me.Lab_FoCopyPaste.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lab_FoCopyPaste.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_FoCopyPaste.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_FoCopyPaste.Location = New System.Drawing.Point(68, 158)
        Me.Lab_FoCopyPaste.Name = "Lab_FoCopyPaste"
        Me.Lab_FoCopyPaste.Padding = New System.Windows.Forms.Padding(3)
        Me.Lab_FoCopyPaste.Size = New System.Drawing.Size(201, 47)
        Me.Lab_FoCopyPaste.TabIndex = 557
        Me.Lab_FoCopyPaste.Text = " Flying Order copied:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " XxxxxxxxxxXxxxxxxxxxXxxxxxxxxxXxxxx" &
    Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " Levels: ABC, BCD, CDE"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Teal
        Me.Label3.Location = New System.Drawing.Point(460, 31)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(96, 12)
        Me.Label3.TabIndex = 561
        Me.Label3.Text = "When Randomising ..."
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'OutputList
        '
        Me.OutputList.AutoSize = False
        Me.OutputList.BackColor = System.Drawing.Color.Honeydew
        Me.OutputList.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OutputList.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Output_Preview, Me.Output_Print, Me.Output_Dialog, Me.ToolStripSeparator5, Me.OutputWeb, Me.OutputCSV, Me.OutputTextFile, Me.ToolStripSeparator15, Me.OutputMultiple})
        Me.OutputList.Name = "CtxMenuOutput"
        Me.OutputList.Size = New System.Drawing.Size(169, 185)
        '
        'Output_Preview
        '
        Me.Output_Preview.Image = CType(resources.GetObject("Output_Preview.Image"), System.Drawing.Image)
        Me.Output_Preview.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Output_Preview.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Output_Preview.Name = "Output_Preview"
        Me.Output_Preview.Size = New System.Drawing.Size(183, 24)
        Me.Output_Preview.Text = "Preview           Ctrl + W"
        Me.Output_Preview.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Output_Print
        '
        Me.Output_Print.Image = My.Resources.Resources.btn_printer0
        Me.Output_Print.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Output_Print.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Output_Print.Name = "Output_Print"
        Me.Output_Print.Size = New System.Drawing.Size(183, 24)
        Me.Output_Print.Text = "Print                 Ctrl + P"
        '
        'Output_Dialog
        '
        Me.Output_Dialog.Image = CType(resources.GetObject("Output_Dialog.Image"), System.Drawing.Image)
        Me.Output_Dialog.Name = "Output_Dialog"
        Me.Output_Dialog.Size = New System.Drawing.Size(183, 24)
        Me.Output_Dialog.Text = "Print dialog       Ctrl + D"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(165, 6)
        '
        'OutputWeb
        '
        Me.OutputWeb.ForeColor = System.Drawing.Color.MediumBlue
        Me.OutputWeb.Image = CType(resources.GetObject("OutputWeb.Image"), System.Drawing.Image)
        Me.OutputWeb.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.OutputWeb.Name = "OutputWeb"
        Me.OutputWeb.Size = New System.Drawing.Size(183, 24)
        Me.OutputWeb.Text = "Web HTML file"
        '
        'OutputCSV
        '
        Me.OutputCSV.ForeColor = System.Drawing.Color.DarkMagenta
        Me.OutputCSV.Image = CType(resources.GetObject("OutputCSV.Image"), System.Drawing.Image)
        Me.OutputCSV.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.OutputCSV.Name = "OutputCSV"
        Me.OutputCSV.Size = New System.Drawing.Size(183, 24)
        Me.OutputCSV.Text = "Excel data file"
        '
        'OutputTextFile
        '
        Me.OutputTextFile.Image = CType(resources.GetObject("OutputTextFile.Image"), System.Drawing.Image)
        Me.OutputTextFile.Name = "OutputTextFile"
        Me.OutputTextFile.Size = New System.Drawing.Size(183, 24)
        Me.OutputTextFile.Text = "ASCII Text file"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(165, 6)
        '
        'OutputMultiple
        '
        Me.OutputMultiple.ForeColor = System.Drawing.Color.DarkRed
        Me.OutputMultiple.Image = CType(resources.GetObject("OutputMultiple.Image"), System.Drawing.Image)
        Me.OutputMultiple.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.OutputMultiple.Name = "OutputMultiple"
        Me.OutputMultiple.Size = New System.Drawing.Size(183, 24)
        Me.OutputMultiple.Text = "Multiple Seq. FO's"
        '
        'Combo_RandHandle
        '
        Me.Combo_RandHandle.BackColor = System.Drawing.Color.Honeydew
        Me.Combo_RandHandle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_RandHandle.ForeColor = System.Drawing.Color.Teal
        Me.Combo_RandHandle.FormattingEnabled = True
        Me.Combo_RandHandle.Location = New System.Drawing.Point(449, 46)
        Me.Combo_RandHandle.MaxDropDownItems = 3
        Me.Combo_RandHandle.Name = "Combo_RandHandle"
        Me.Combo_RandHandle.Size = New System.Drawing.Size(118, 21)
        Me.Combo_RandHandle.TabIndex = 576
        '
        'Lab_Status
        '
        Me.Lab_Status.AutoSize = True
        Me.Lab_Status.BackColor = System.Drawing.Color.Transparent
        Me.Lab_Status.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lab_Status.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_Status.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_Status.Location = New System.Drawing.Point(305, 31)
        Me.Lab_Status.Name = "Lab_Status"
        Me.Lab_Status.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lab_Status.Size = New System.Drawing.Size(32, 12)
        Me.Lab_Status.TabIndex = 577
        Me.Lab_Status.Text = "Status"
        Me.Lab_Status.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LstV_Multis
        '
        Me.LstV_Multis.BackColor = System.Drawing.Color.Honeydew
        Me.LstV_Multis.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Ident, Me.NmbrOf, Me.AcInfo})
        Me.LstV_Multis.ForeColor = System.Drawing.Color.DarkBlue
        Me.LstV_Multis.FullRowSelect = True
        Me.LstV_Multis.GridLines = True
        Me.LstV_Multis.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.LstV_Multis.HideSelection = False
        Me.LstV_Multis.LabelWrap = False
        Me.LstV_Multis.Location = New System.Drawing.Point(4, 99)
        Me.LstV_Multis.MultiSelect = False
        Me.LstV_Multis.Name = "LstV_Multis"
        Me.LstV_Multis.Size = New System.Drawing.Size(196, 79)
        Me.LstV_Multis.TabIndex = 578
        Me.LstV_Multis.UseCompatibleStateImageBehavior = False
        Me.LstV_Multis.View = System.Windows.Forms.View.Details
        '
        'Ident
        '
        Me.Ident.Text = "ID"
        Me.Ident.Width = 24
        '
        'NmbrOf
        '
        Me.NmbrOf.Text = "#"
        Me.NmbrOf.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NmbrOf.Width = 28
        '
        'AcInfo
        '
        Me.AcInfo.Text = "Aircraft"
        Me.AcInfo.Width = 140
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.SeaShell
        Me.Label4.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label4.Location = New System.Drawing.Point(10, 3)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(170, 42)
        Me.Label4.TabIndex = 581
        Me.Label4.Text = "Click an item in the list below to identify the separation of multiple Pilot airc" &
    "raft in the Flying Order"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.SeaShell
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label5.Location = New System.Drawing.Point(8, 48)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(177, 29)
        Me.Label5.TabIndex = 581
        Me.Label5.Text = "If necessary drag the scroll bar up or down to show all A/c in each list"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pan_Multi
        '
        Me.Pan_Multi.Controls.Add(Me.Panel2)
        Me.Pan_Multi.Controls.Add(Me.LstV_Multis)
        Me.Pan_Multi.Location = New System.Drawing.Point(567, 31)
        Me.Pan_Multi.Name = "Pan_Multi"
        Me.Pan_Multi.Size = New System.Drawing.Size(206, 182)
        Me.Pan_Multi.TabIndex = 582
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.SeaShell
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Location = New System.Drawing.Point(4, 7)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(196, 84)
        Me.Panel2.TabIndex = 585
        '
        'Pan_Version
        '
        Me.Pan_Version.BackColor = System.Drawing.Color.PapayaWhip
        Me.Pan_Version.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pan_Version.Controls.Add(Me.Btn_VerDiscard)
        Me.Pan_Version.Controls.Add(Me.Btn_VerSave)
        Me.Pan_Version.Controls.Add(Me.Panel1)
        Me.Pan_Version.Controls.Add(Me.UpDn_NewVer)
        Me.Pan_Version.Controls.Add(Me.Label9)
        Me.Pan_Version.Controls.Add(Me.Lab_VerCurrent)
        Me.Pan_Version.Controls.Add(Me.Label6)
        Me.Pan_Version.Location = New System.Drawing.Point(282, 102)
        Me.Pan_Version.Name = "Pan_Version"
        Me.Pan_Version.Size = New System.Drawing.Size(205, 103)
        Me.Pan_Version.TabIndex = 583
        '
        'Btn_VerDiscard
        '
        Me.Btn_VerDiscard.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_VerDiscard.ForeColor = System.Drawing.Color.DarkRed
        Me.Btn_VerDiscard.Location = New System.Drawing.Point(11, 71)
        Me.Btn_VerDiscard.Name = "Btn_VerDiscard"
        Me.Btn_VerDiscard.Size = New System.Drawing.Size(57, 22)
        Me.Btn_VerDiscard.TabIndex = 585
        Me.Btn_VerDiscard.Text = "Discard"
        Me.Btn_VerDiscard.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Btn_VerDiscard.UseVisualStyleBackColor = True
        '
        'Btn_VerSave
        '
        Me.Btn_VerSave.ForeColor = System.Drawing.Color.DarkBlue
        Me.Btn_VerSave.Location = New System.Drawing.Point(147, 71)
        Me.Btn_VerSave.Name = "Btn_VerSave"
        Me.Btn_VerSave.Size = New System.Drawing.Size(45, 22)
        Me.Btn_VerSave.TabIndex = 585
        Me.Btn_VerSave.Text = "Save"
        Me.Btn_VerSave.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Btn_VerSave.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Gray
        Me.Panel1.Location = New System.Drawing.Point(11, 22)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(178, 1)
        Me.Panel1.TabIndex = 584
        '
        'UpDn_NewVer
        '
        Me.UpDn_NewVer.BackColor = System.Drawing.Color.Ivory
        Me.UpDn_NewVer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UpDn_NewVer.ForeColor = System.Drawing.Color.DarkRed
        Me.UpDn_NewVer.Location = New System.Drawing.Point(148, 43)
        Me.UpDn_NewVer.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.UpDn_NewVer.Name = "UpDn_NewVer"
        Me.UpDn_NewVer.ReadOnly = True
        Me.UpDn_NewVer.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.UpDn_NewVer.Size = New System.Drawing.Size(43, 21)
        Me.UpDn_NewVer.TabIndex = 558
        Me.UpDn_NewVer.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.UpDn_NewVer.Value = New Decimal(New Integer() {99, 0, 0, 0})
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.DarkRed
        Me.Label9.Location = New System.Drawing.Point(8, 47)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(107, 13)
        Me.Label9.TabIndex = 557
        Me.Label9.Text = "New version number:"
        '
        'Lab_VerCurrent
        '
        Me.Lab_VerCurrent.AutoSize = True
        Me.Lab_VerCurrent.BackColor = System.Drawing.Color.Transparent
        Me.Lab_VerCurrent.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_VerCurrent.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_VerCurrent.Location = New System.Drawing.Point(8, 31)
        Me.Lab_VerCurrent.Name = "Lab_VerCurrent"
        Me.Lab_VerCurrent.Size = New System.Drawing.Size(96, 13)
        Me.Lab_VerCurrent.TabIndex = 557
        Me.Lab_VerCurrent.Text = "Current version: 99"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(8, 7)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(188, 13)
        Me.Label6.TabIndex = 557
        Me.Label6.Text = "Set or Revise the Flying Order version:"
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
        'Rad_Number
        '
        Me.Rad_Number.AutoSize = True
        Me.Rad_Number.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rad_Number.ForeColor = System.Drawing.Color.DarkBlue
        Me.Rad_Number.Location = New System.Drawing.Point(150, 29)
        Me.Rad_Number.Name = "Rad_Number"
        Me.Rad_Number.Size = New System.Drawing.Size(56, 16)
        Me.Rad_Number.TabIndex = 584
        Me.Rad_Number.TabStop = True
        Me.Rad_Number.Text = "Number"
        Me.Rad_Number.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.GhostWhite
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Lab_Version)
        Me.Panel3.Location = New System.Drawing.Point(339, 46)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(81, 21)
        Me.Panel3.TabIndex = 585
        '
        'Frm_FO_CreateAll
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(773, 488)
        Me.ContextMenuStrip = Me.CtxMenuRightClick
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Rad_Number)
        Me.Controls.Add(Me.Pan_Version)
        Me.Controls.Add(Me.Pan_Multi)
        Me.Controls.Add(Me.Lab_Status)
        Me.Controls.Add(Me.Combo_RandHandle)
        Me.Controls.Add(Me.Pbx_Lock)
        Me.Controls.Add(Me.Lab_SeqStyle)
        Me.Controls.Add(Me.Lab_FoCopyPaste)
        Me.Controls.Add(Me.Pan_RevRandCopy)
        Me.Controls.Add(Me.Rad_Title)
        Me.Controls.Add(Me.Rad_Level)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Pan_FOchange)
        Me.Controls.Add(Me.LstV_FlyOrd)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Panel_BtmOfForm)
        Me.Controls.Add(Me.ComboSeq)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.Label2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(789, 1200)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(592, 527)
        Me.Name = "Frm_FO_CreateAll"
        Me.Text = "  Pilot and Aeroplane Flying Orders for Sequences and mixed Level Groups"
        Me.Pan_RevRandCopy.ResumeLayout(False)
        Me.Pan_RevRandCopy.PerformLayout()
        Me.Pan_FOchange.ResumeLayout(False)
        Me.CtxMenuRightClick.ResumeLayout(False)
        Me.Panel_BtmOfForm.ResumeLayout(False)
        Me.Pan_EdgeDown.ResumeLayout(False)
        Me.Pan_EdgeDown.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pan_MultiSeparation.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_SepPilots, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pbx_Lock, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.OutputList.ResumeLayout(False)
        Me.Pan_Multi.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Pan_Version.ResumeLayout(False)
        Me.Pan_Version.PerformLayout()
        CType(Me.UpDn_NewVer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SaveList.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
