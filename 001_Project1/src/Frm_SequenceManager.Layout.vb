Partial Public Class Frm_SequenceManager
    Inherits System.Windows.Forms.Form

#Region " Initialisation "

<System.Diagnostics.DebuggerStepThrough()>
Private Sub InitializeComponent()
       Me.components = New ComponentModel.Container
       Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(Frm_SequenceManager))
       Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
       Me.ComboSeqLevel = New System.Windows.Forms.ComboBox()
       Me.ComboK1K2K3 = New System.Windows.Forms.ComboBox()
       Me.Combo_RepHdr = New System.Windows.Forms.ComboBox()
       Me.Combo_SeqName = New System.Windows.Forms.ComboBox()
       Me.Btn_FPSvsRaw = New System.Windows.Forms.Button()
       Me.Chk_Active = New System.Windows.Forms.CheckBox()
       Me.Rad_CJnscoring = New System.Windows.Forms.RadioButton()
       Me.Rad_CJscoring = New System.Windows.Forms.RadioButton()
       Me.Rad_FPSystem = New System.Windows.Forms.RadioButton()
       Me.Rad_RawMarks = New System.Windows.Forms.RadioButton()
       Me.Btn_SeqAdd = New System.Windows.Forms.Button()
       Me.Btn_EditSeq = New System.Windows.Forms.Button()
       Me.Btn_Clear = New System.Windows.Forms.Button()
       Me.Label15 = New System.Windows.Forms.Label()
       Me.GroupBox1 = New System.Windows.Forms.GroupBox()
       Me.Rad_WUinclude = New System.Windows.Forms.RadioButton()
       Me.Rad_WUexclude = New System.Windows.Forms.RadioButton()
       Me.Txt_MaxK2 = New System.Windows.Forms.TextBox()
       Me.Label27 = New System.Windows.Forms.Label()
       Me.Label26 = New System.Windows.Forms.Label()
       Me.LstV_Seq = New System.Windows.Forms.ListView()
       Me.Lock = New System.Windows.Forms.ColumnHeader()
       Me.Lev = New System.Windows.Forms.ColumnHeader()
       Me.SeqTitle = New System.Windows.Forms.ColumnHeader()
       Me.Active = New System.Windows.Forms.ColumnHeader()
       Me.RepHdr = New System.Windows.Forms.ColumnHeader()
       Me.KfStyle = New System.Windows.Forms.ColumnHeader()
       Me.K2Max = New System.Windows.Forms.ColumnHeader()
       Me.FPset = New System.Windows.Forms.ColumnHeader()
       Me.SeqNo = New System.Windows.Forms.ColumnHeader()
       Me.WarmUp = New System.Windows.Forms.ColumnHeader()
       Me.ImageList_Lock = New System.Windows.Forms.ImageList(Me.components)
       Me.Label7 = New System.Windows.Forms.Label()
       Me.Label8 = New System.Windows.Forms.Label()
       Me.PictureBox2 = New System.Windows.Forms.PictureBox()
       Me.Label10 = New System.Windows.Forms.Label()
       Me.Lab_MaxKinstr = New System.Windows.Forms.Label()
       Me.Lab_FPSCJ = New System.Windows.Forms.Label()
       Me.GpBox_ChiefJudge = New System.Windows.Forms.GroupBox()
       Me.Label6 = New System.Windows.Forms.Label()
       Me.GpBox_CalcStyle = New System.Windows.Forms.GroupBox()
       Me.Label4 = New System.Windows.Forms.Label()
       Me.Label3 = New System.Windows.Forms.Label()
       Me.Label1 = New System.Windows.Forms.Label()
       Me.Lab_MaxK2 = New System.Windows.Forms.Label()
       Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
       Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
       Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
       Me.Toolstrip_Preview = New System.Windows.Forms.ToolStripMenuItem()
       Me.Toolstrip_Print = New System.Windows.Forms.ToolStripMenuItem()
       Me.ToolStrip_PrintDialog = New System.Windows.Forms.ToolStripMenuItem()
       Me.Ctx_SizeAndMargins = New System.Windows.Forms.ToolStripMenuItem()
       Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
       Me.Ctx_Logo = New System.Windows.Forms.ToolStripMenuItem()
       Me.Ctx_Locking = New System.Windows.Forms.ToolStripMenuItem()
       Me.Ctx_UserOptions = New System.Windows.Forms.ToolStripMenuItem()
       Me.Ctx_Highlight = New System.Windows.Forms.ToolStripMenuItem()
       Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
       Me.ToolStrip_SaveStay = New System.Windows.Forms.ToolStripMenuItem()
       Me.ToolStrip_SaveExit = New System.Windows.Forms.ToolStripMenuItem()
       Me.ToolStrip_DiscardExit = New System.Windows.Forms.ToolStripMenuItem()
       Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
       Me.Ctx_HelpSystem = New System.Windows.Forms.ToolStripMenuItem()
       Me.OutputList = New System.Windows.Forms.ContextMenuStrip(Me.components)
       Me.Output_Preview = New System.Windows.Forms.ToolStripMenuItem()
       Me.Output_Print = New System.Windows.Forms.ToolStripMenuItem()
       Me.Output_PrintDialog = New System.Windows.Forms.ToolStripMenuItem()
       Me.Panel_DoWork = New System.Windows.Forms.Panel()
       Me.Btn_CloseForm = New System.Windows.Forms.Button()
       Me.Pan_EdgeDown = New System.Windows.Forms.Panel()
       Me.PictureBox1 = New System.Windows.Forms.PictureBox()
       Me.Label13 = New System.Windows.Forms.Label()
       Me.Label14 = New System.Windows.Forms.Label()
       Me.Btn_Output = New System.Windows.Forms.Button()
       Me.Panel1 = New System.Windows.Forms.Panel()
       Me.Panel2 = New System.Windows.Forms.Panel()
       Me.Lab_RawOrFPS_2 = New System.Windows.Forms.Label()
       Me.Lab_RawOrFPS_1 = New System.Windows.Forms.Label()
       Me.HdrStrip_1 = New System.Windows.Forms.Label()
       Me.Label9 = New System.Windows.Forms.Label()
       Me.Pan_MaxKinst1 = New System.Windows.Forms.Panel()
       Me.Label16 = New System.Windows.Forms.Label()
       Me.Label20 = New System.Windows.Forms.Label()
       Me.Label11 = New System.Windows.Forms.Label()
       Me.Label2 = New System.Windows.Forms.Label()
       Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
       Me.UtilitiesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
       Me.Menu_Import = New System.Windows.Forms.ToolStripMenuItem()
       Me.Menu_Locking = New System.Windows.Forms.ToolStripMenuItem()
       Me.Menu_TitleEdit = New System.Windows.Forms.ToolStripMenuItem()
       Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
       Me.Menu_Defaults = New System.Windows.Forms.ToolStripMenuItem()
       Me.SortingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
       Me.Menu_SortLock = New System.Windows.Forms.ToolStripMenuItem()
       Me.Menu_SortSeqNo = New System.Windows.Forms.ToolStripMenuItem()
       Me.Menu_SortLevel = New System.Windows.Forms.ToolStripMenuItem()
       Me.Menu_SortTitle = New System.Windows.Forms.ToolStripMenuItem()
       Me.Menu_SortActive = New System.Windows.Forms.ToolStripMenuItem()
       Me.Menu_SortHeader = New System.Windows.Forms.ToolStripMenuItem()
       Me.Menu_SortKstyle = New System.Windows.Forms.ToolStripMenuItem()
       Me.Menu_SortMaxK = New System.Windows.Forms.ToolStripMenuItem()
       Me.Menu_SortCalcMethod = New System.Windows.Forms.ToolStripMenuItem()
       Me.Menu_SortWarmUp = New System.Windows.Forms.ToolStripMenuItem()
       Me.OutputToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
       Me.Menu_Preview = New System.Windows.Forms.ToolStripMenuItem()
       Me.Menu_Print = New System.Windows.Forms.ToolStripMenuItem()
       Me.Menu_PrintDialog = New System.Windows.Forms.ToolStripMenuItem()
       Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
       Me.Menu_Logo = New System.Windows.Forms.ToolStripMenuItem()
       Me.Menu_Margins = New System.Windows.Forms.ToolStripMenuItem()
       Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
       Me.Menu_Highlight = New System.Windows.Forms.ToolStripMenuItem()
       Me.Menu_Info = New System.Windows.Forms.ToolStripMenuItem()
       Me.Menu_Help = New System.Windows.Forms.ToolStripMenuItem()
       Me.Menu_RawOrFPS = New System.Windows.Forms.ToolStripMenuItem()
       Me.Menu_ScoreOrNscoreCJ = New System.Windows.Forms.ToolStripMenuItem()
       Me.Label5 = New System.Windows.Forms.Label()
       Me.Timer_DropList = New System.Windows.Forms.Timer(Me.components)
       Me.Timer_LineSel = New System.Windows.Forms.Timer(Me.components)
       Me.SaveList = New System.Windows.Forms.ContextMenuStrip(Me.components)
       Me.Menu_SaveStay = New System.Windows.Forms.ToolStripMenuItem()
       Me.Menu_SaveExit = New System.Windows.Forms.ToolStripMenuItem()
       Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
       Me.Menu_DiscardExit = New System.Windows.Forms.ToolStripMenuItem()
       Me.Label17 = New System.Windows.Forms.Label()
       Me.Label18 = New System.Windows.Forms.Label()
       Me.Label19 = New System.Windows.Forms.Label()
       Me.GroupBox1.SuspendLayout
       CType(Me.PictureBox2,System.ComponentModel.ISupportInitialize).BeginInit
       Me.GpBox_ChiefJudge.SuspendLayout
       Me.GpBox_CalcStyle.SuspendLayout
       Me.ContextMenuStrip1.SuspendLayout
       Me.OutputList.SuspendLayout
       Me.Panel_DoWork.SuspendLayout
       Me.Pan_EdgeDown.SuspendLayout
       CType(Me.PictureBox1,System.ComponentModel.ISupportInitialize).BeginInit
       Me.Panel1.SuspendLayout
       Me.Panel2.SuspendLayout
       Me.Pan_MaxKinst1.SuspendLayout
       Me.MenuStrip1.SuspendLayout
       Me.SaveList.SuspendLayout
       Me.SuspendLayout
       '
       'ComboSeqLevel
       '
       Me.ComboSeqLevel.BackColor = System.Drawing.Color.Honeydew
       Me.ComboSeqLevel.Cursor = System.Windows.Forms.Cursors.Default
       Me.ComboSeqLevel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
       Me.ComboSeqLevel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
       Me.ComboSeqLevel.ForeColor = System.Drawing.SystemColors.WindowText
       Me.ComboSeqLevel.Location = New System.Drawing.Point(53, 51)
       Me.ComboSeqLevel.MaxDropDownItems = 15
       Me.ComboSeqLevel.Name = "ComboSeqLevel"
       Me.ComboSeqLevel.RightToLeft = System.Windows.Forms.RightToLeft.No
       Me.ComboSeqLevel.Size = New System.Drawing.Size(165, 21)
       Me.ComboSeqLevel.Sorted = true
       Me.ComboSeqLevel.TabIndex = 0
       Me.ToolTip1.SetToolTip(Me.ComboSeqLevel, "The Level or Class flown in this sequence")
       '
       'ComboK1K2K3
       '
       Me.ComboK1K2K3.BackColor = System.Drawing.Color.Honeydew
       Me.ComboK1K2K3.Cursor = System.Windows.Forms.Cursors.Default
       Me.ComboK1K2K3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
       Me.ComboK1K2K3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
       Me.ComboK1K2K3.ForeColor = System.Drawing.SystemColors.WindowText
       Me.ComboK1K2K3.Location = New System.Drawing.Point(10, 98)
       Me.ComboK1K2K3.MaxDropDownItems = 6
       Me.ComboK1K2K3.Name = "ComboK1K2K3"
       Me.ComboK1K2K3.RightToLeft = System.Windows.Forms.RightToLeft.No
       Me.ComboK1K2K3.Size = New System.Drawing.Size(245, 21)
       Me.ComboK1K2K3.TabIndex = 3
       Me.ToolTip1.SetToolTip(Me.ComboK1K2K3, "Select one of these five styles of K-factor to suit the sequence")
       '
       'Combo_RepHdr
       '
       Me.Combo_RepHdr.BackColor = System.Drawing.Color.Honeydew
       Me.Combo_RepHdr.DropDownHeight = 210
       Me.Combo_RepHdr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
       Me.Combo_RepHdr.IntegralHeight = false
       Me.Combo_RepHdr.Location = New System.Drawing.Point(502, 51)
       Me.Combo_RepHdr.MaxDropDownItems = 20
       Me.Combo_RepHdr.MaxLength = 8
       Me.Combo_RepHdr.Name = "Combo_RepHdr"
       Me.Combo_RepHdr.Size = New System.Drawing.Size(95, 21)
       Me.Combo_RepHdr.TabIndex = 2
       Me.Combo_RepHdr.Text = "       "
       Me.ToolTip1.SetToolTip(Me.Combo_RepHdr, "This is the 8-character heading at the top of the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "scores column in printed Reports. Either use on"& _ 
        "e" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "of these pre-set headers or type one of your own")
       '
       'Combo_SeqName
       '
       Me.Combo_SeqName.BackColor = System.Drawing.Color.Honeydew
       Me.Combo_SeqName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
       Me.Combo_SeqName.FormattingEnabled = true
       Me.Combo_SeqName.Location = New System.Drawing.Point(240, 51)
       Me.Combo_SeqName.MaxDropDownItems = 30
       Me.Combo_SeqName.MaxLength = 50
       Me.Combo_SeqName.Name = "Combo_SeqName"
       Me.Combo_SeqName.Size = New System.Drawing.Size(220, 21)
       Me.Combo_SeqName.TabIndex = 1
       Me.ToolTip1.SetToolTip(Me.Combo_SeqName, "Select the correct sequence title, or enter your own")
       '
       'Btn_FPSvsRaw
       '
       Me.Btn_FPSvsRaw.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
       Me.Btn_FPSvsRaw.ForeColor = System.Drawing.Color.DarkRed
       Me.Btn_FPSvsRaw.Location = New System.Drawing.Point(272, 124)
       Me.Btn_FPSvsRaw.Name = "Btn_FPSvsRaw"
       Me.Btn_FPSvsRaw.Size = New System.Drawing.Size(70, 20)
       Me.Btn_FPSvsRaw.TabIndex = 535
       Me.Btn_FPSvsRaw.Text = "Explanations"
       Me.ToolTip1.SetToolTip(Me.Btn_FPSvsRaw, "Full explanation of the different FairPlay" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "and Raw Marks calculation modes in DRARATIA")
       Me.Btn_FPSvsRaw.UseVisualStyleBackColor = true
       '
       'Chk_Active
       '
       Me.Chk_Active.AutoSize = true
       Me.Chk_Active.ForeColor = System.Drawing.SystemColors.ControlText
       Me.Chk_Active.Location = New System.Drawing.Point(22, 54)
       Me.Chk_Active.Name = "Chk_Active"
       Me.Chk_Active.Size = New System.Drawing.Size(15, 14)
       Me.Chk_Active.TabIndex = 108
       Me.ToolTip1.SetToolTip(Me.Chk_Active, "Active sequences are included in all DRARATIA processes" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Non-active sequences are hidden from view else"& _ 
        "where")
       Me.Chk_Active.UseVisualStyleBackColor = true
       '
       'Rad_CJnscoring
       '
       Me.Rad_CJnscoring.AutoSize = true
       Me.Rad_CJnscoring.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
       Me.Rad_CJnscoring.ForeColor = System.Drawing.SystemColors.ControlText
       Me.Rad_CJnscoring.Location = New System.Drawing.Point(8, 47)
       Me.Rad_CJnscoring.Name = "Rad_CJnscoring"
       Me.Rad_CJnscoring.Size = New System.Drawing.Size(102, 17)
       Me.Rad_CJnscoring.TabIndex = 109
       Me.Rad_CJnscoring.TabStop = true
       Me.Rad_CJnscoring.Text = "Non-scoring C/J"
       Me.ToolTip1.SetToolTip(Me.Rad_CJnscoring, "The Chief Judge works in a non-scoring capacity, but" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "must complete a Flight Summary Sheet for each pi"& _ 
        "lot" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "detailing the Penalties and CHZ's.")
       Me.Rad_CJnscoring.UseVisualStyleBackColor = true
       '
       'Rad_CJscoring
       '
       Me.Rad_CJscoring.AutoSize = true
       Me.Rad_CJscoring.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
       Me.Rad_CJscoring.ForeColor = System.Drawing.SystemColors.ControlText
       Me.Rad_CJscoring.Location = New System.Drawing.Point(8, 28)
       Me.Rad_CJscoring.Name = "Rad_CJscoring"
       Me.Rad_CJscoring.Size = New System.Drawing.Size(81, 17)
       Me.Rad_CJscoring.TabIndex = 109
       Me.Rad_CJscoring.TabStop = true
       Me.Rad_CJscoring.Text = "Scoring C/J"
       Me.ToolTip1.SetToolTip(Me.Rad_CJscoring, "All Judges score all the pilots, and return Form-A's to the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "scorer. The CJ also completes a Flight Summary"& _ 
        " Sheet for" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "each pilot with details of all Penalties and CHZ's.")
       Me.Rad_CJscoring.UseVisualStyleBackColor = true
       '
       'Rad_FPSystem
       '
       Me.Rad_FPSystem.AutoSize = true
       Me.Rad_FPSystem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
       Me.Rad_FPSystem.ForeColor = System.Drawing.SystemColors.ControlText
       Me.Rad_FPSystem.Location = New System.Drawing.Point(8, 31)
       Me.Rad_FPSystem.Name = "Rad_FPSystem"
       Me.Rad_FPSystem.Size = New System.Drawing.Size(99, 17)
       Me.Rad_FPSystem.TabIndex = 0
       Me.Rad_FPSystem.TabStop = true
       Me.Rad_FPSystem.Text = "FairPlay System"
       Me.ToolTip1.SetToolTip(Me.Rad_FPSystem, "The FairPlay System will be used to" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "calculate the results in this sequence")
       Me.Rad_FPSystem.UseVisualStyleBackColor = true
       '
       'Rad_RawMarks
       '
       Me.Rad_RawMarks.AutoSize = true
       Me.Rad_RawMarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
       Me.Rad_RawMarks.ForeColor = System.Drawing.SystemColors.ControlText
       Me.Rad_RawMarks.Location = New System.Drawing.Point(8, 49)
       Me.Rad_RawMarks.Name = "Rad_RawMarks"
       Me.Rad_RawMarks.Size = New System.Drawing.Size(79, 17)
       Me.Rad_RawMarks.TabIndex = 0
       Me.Rad_RawMarks.TabStop = true
       Me.Rad_RawMarks.Text = "Raw Marks"
       Me.ToolTip1.SetToolTip(Me.Rad_RawMarks, "Raw Marks only will be used to" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "calculate the results in this sequence")
       Me.Rad_RawMarks.UseVisualStyleBackColor = true
       '
       'Btn_SeqAdd
       '
       Me.Btn_SeqAdd.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
       Me.Btn_SeqAdd.Cursor = System.Windows.Forms.Cursors.Hand
       Me.Btn_SeqAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
       Me.Btn_SeqAdd.ForeColor = System.Drawing.Color.DarkGreen
       Me.Btn_SeqAdd.Image = CType(resources.GetObject("Btn_SeqAdd.Image"),System.Drawing.Image)
       Me.Btn_SeqAdd.ImageAlign = System.Drawing.ContentAlignment.TopLeft
       Me.Btn_SeqAdd.Location = New System.Drawing.Point(688, 29)
       Me.Btn_SeqAdd.Name = "Btn_SeqAdd"
       Me.Btn_SeqAdd.Size = New System.Drawing.Size(82, 48)
       Me.Btn_SeqAdd.TabIndex = 6
       Me.Btn_SeqAdd.Text = "Post this  " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "sequence  " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "back into List    "
       Me.Btn_SeqAdd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
       Me.ToolTip1.SetToolTip(Me.Btn_SeqAdd, "Add or re-list this sequence in the above listing")
       Me.Btn_SeqAdd.UseVisualStyleBackColor = true
       '
       'Btn_EditSeq
       '
       Me.Btn_EditSeq.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
       Me.Btn_EditSeq.Cursor = System.Windows.Forms.Cursors.Hand
       Me.Btn_EditSeq.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
       Me.Btn_EditSeq.ForeColor = System.Drawing.Color.DarkBlue
       Me.Btn_EditSeq.Image = CType(resources.GetObject("Btn_EditSeq.Image"),System.Drawing.Image)
       Me.Btn_EditSeq.ImageAlign = System.Drawing.ContentAlignment.TopLeft
       Me.Btn_EditSeq.Location = New System.Drawing.Point(606, 29)
       Me.Btn_EditSeq.Name = "Btn_EditSeq"
       Me.Btn_EditSeq.Size = New System.Drawing.Size(75, 48)
       Me.Btn_EditSeq.TabIndex = 108
       Me.Btn_EditSeq.Text = "Edit the "& Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "selected "& Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "sequence "
       Me.Btn_EditSeq.TextAlign = System.Drawing.ContentAlignment.MiddleRight
       Me.ToolTip1.SetToolTip(Me.Btn_EditSeq, "Copy the sequence details into the editing area")
       Me.Btn_EditSeq.UseVisualStyleBackColor = true
       '
       'Btn_Clear
       '
       Me.Btn_Clear.Cursor = System.Windows.Forms.Cursors.Hand
       Me.Btn_Clear.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
       Me.Btn_Clear.ForeColor = System.Drawing.Color.DarkRed
       Me.Btn_Clear.Image = CType(resources.GetObject("Btn_Clear.Image"),System.Drawing.Image)
       Me.Btn_Clear.ImageAlign = System.Drawing.ContentAlignment.TopLeft
       Me.Btn_Clear.Location = New System.Drawing.Point(792, 29)
       Me.Btn_Clear.Name = "Btn_Clear"
       Me.Btn_Clear.Size = New System.Drawing.Size(69, 48)
       Me.Btn_Clear.TabIndex = 9
       Me.Btn_Clear.Text = "Clear "& Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "all data "& Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "from panel "
       Me.Btn_Clear.TextAlign = System.Drawing.ContentAlignment.MiddleRight
       Me.ToolTip1.SetToolTip(Me.Btn_Clear, "Clears all data in the edit area")
       Me.Btn_Clear.UseVisualStyleBackColor = true
       '
       'Label15
       '
       Me.Label15.BackColor = System.Drawing.Color.Transparent
       Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
       Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
       Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
       Me.Label15.Location = New System.Drawing.Point(4, 12)
       Me.Label15.Name = "Label15"
       Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
       Me.Label15.Size = New System.Drawing.Size(72, 54)
       Me.Label15.TabIndex = 27
       Me.Label15.Text = "Warm-Up" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Pilots scores" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "in Results" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "calculations:"
       Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
       Me.ToolTip1.SetToolTip(Me.Label15, "Warm-Up Pilots must be EXCLUDED" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "from published Results Reports in all" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "CI"& _ 
        "VA championships that use FairPlay")
       '
       'GroupBox1
       '
       Me.GroupBox1.Controls.Add(Me.Rad_WUinclude)
       Me.GroupBox1.Controls.Add(Me.Rad_WUexclude)
       Me.GroupBox1.Controls.Add(Me.Label15)
       Me.GroupBox1.Location = New System.Drawing.Point(871, 29)
       Me.GroupBox1.Name = "GroupBox1"
       Me.GroupBox1.Size = New System.Drawing.Size(79, 117)
       Me.GroupBox1.TabIndex = 579
       Me.GroupBox1.TabStop = false
       Me.ToolTip1.SetToolTip(Me.GroupBox1, "Warm-Up Pilots must be EXCLUDED" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "from published Results Reports in all" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "CI"& _ 
        "VA championships that use FairPlay")
       '
       'Rad_WUinclude
       '
       Me.Rad_WUinclude.AutoSize = true
       Me.Rad_WUinclude.Location = New System.Drawing.Point(8, 92)
       Me.Rad_WUinclude.Name = "Rad_WUinclude"
       Me.Rad_WUinclude.Size = New System.Drawing.Size(60, 17)
       Me.Rad_WUinclude.TabIndex = 1
       Me.Rad_WUinclude.TabStop = true
       Me.Rad_WUinclude.Text = "Include"
       Me.ToolTip1.SetToolTip(Me.Rad_WUinclude, "Warm-Up Pilots must be EXCLUDED" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "from published Results Reports in all" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "CI"& _ 
        "VA championships that use FairPlay")
       Me.Rad_WUinclude.UseVisualStyleBackColor = true
       '
       'Rad_WUexclude
       '
       Me.Rad_WUexclude.AutoSize = true
       Me.Rad_WUexclude.Location = New System.Drawing.Point(8, 74)
       Me.Rad_WUexclude.Name = "Rad_WUexclude"
       Me.Rad_WUexclude.Size = New System.Drawing.Size(63, 17)
       Me.Rad_WUexclude.TabIndex = 0
       Me.Rad_WUexclude.TabStop = true
       Me.Rad_WUexclude.Text = "Exclude"
       Me.ToolTip1.SetToolTip(Me.Rad_WUexclude, "Warm-Up Pilots must be EXCLUDED" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "from published Results Reports in all" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "CI"& _ 
        "VA championships that use FairPlay")
       Me.Rad_WUexclude.UseVisualStyleBackColor = true
       '
       'Txt_MaxK2
       '
       Me.Txt_MaxK2.BackColor = System.Drawing.Color.Honeydew
       Me.Txt_MaxK2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
       Me.Txt_MaxK2.Location = New System.Drawing.Point(286, 98)
       Me.Txt_MaxK2.MaxLength = 3
       Me.Txt_MaxK2.Name = "Txt_MaxK2"
       Me.Txt_MaxK2.Size = New System.Drawing.Size(42, 20)
       Me.Txt_MaxK2.TabIndex = 4
       Me.Txt_MaxK2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
       Me.ToolTip1.SetToolTip(Me.Txt_MaxK2, "This value sets the maximum for" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the Figue K-factors. It should NOT" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "in"& _ 
        "clude any of the Overall K-factors" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "such as that set for Positioning.")
       '
       'Label27
       '
       Me.Label27.AutoSize = true
       Me.Label27.BackColor = System.Drawing.Color.Transparent
       Me.Label27.Cursor = System.Windows.Forms.Cursors.Default
       Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
       Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
       Me.Label27.Location = New System.Drawing.Point(13, 83)
       Me.Label27.Name = "Label27"
       Me.Label27.RightToLeft = System.Windows.Forms.RightToLeft.No
       Me.Label27.Size = New System.Drawing.Size(68, 13)
       Me.Label27.TabIndex = 27
       Me.Label27.Text = "K-factor style"
       '
       'Label26
       '
       Me.Label26.AutoSize = true
       Me.Label26.BackColor = System.Drawing.Color.Transparent
       Me.Label26.Cursor = System.Windows.Forms.Cursors.Default
       Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
       Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
       Me.Label26.Location = New System.Drawing.Point(57, 35)
       Me.Label26.Name = "Label26"
       Me.Label26.RightToLeft = System.Windows.Forms.RightToLeft.No
       Me.Label26.Size = New System.Drawing.Size(113, 13)
       Me.Label26.TabIndex = 27
       Me.Label26.Text = "Pilot Category or Level"
       '
       'LstV_Seq
       '
       Me.LstV_Seq.BackColor = System.Drawing.Color.Ivory
       Me.LstV_Seq.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Lock, Me.Lev, Me.SeqTitle, Me.Active, Me.RepHdr, Me.KfStyle, Me.K2Max, Me.FPset, Me.SeqNo, Me.WarmUp})
       Me.LstV_Seq.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
       Me.LstV_Seq.FullRowSelect = true
       Me.LstV_Seq.GridLines = true
       Me.LstV_Seq.HideSelection = false
       Me.LstV_Seq.Location = New System.Drawing.Point(7, 44)
       Me.LstV_Seq.MultiSelect = false
       Me.LstV_Seq.Name = "LstV_Seq"
       Me.LstV_Seq.Size = New System.Drawing.Size(955, 232)
       Me.LstV_Seq.SmallImageList = Me.ImageList_Lock
       Me.LstV_Seq.TabIndex = 30
       Me.LstV_Seq.UseCompatibleStateImageBehavior = false
       Me.LstV_Seq.View = System.Windows.Forms.View.Details
       '
       'Lock
       '
       Me.Lock.Text = " "
       Me.Lock.Width = 24
       '
       'Lev
       '
       Me.Lev.DisplayIndex = 3
       Me.Lev.Text = "Level"
       Me.Lev.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
       Me.Lev.Width = 52
       '
       'SeqTitle
       '
       Me.SeqTitle.DisplayIndex = 4
       Me.SeqTitle.Text = "Sequence title"
       Me.SeqTitle.Width = 196
       '
       'Active
       '
       Me.Active.DisplayIndex = 1
       Me.Active.Text = "Act"
       Me.Active.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
       Me.Active.Width = 37
       '
       'RepHdr
       '
       Me.RepHdr.DisplayIndex = 5
       Me.RepHdr.Text = "Rept Hdr"
       Me.RepHdr.Width = 68
       '
       'KfStyle
       '
       Me.KfStyle.DisplayIndex = 6
       Me.KfStyle.Text = "K-factor style"
       Me.KfStyle.Width = 120
       '
       'K2Max
       '
       Me.K2Max.DisplayIndex = 7
       Me.K2Max.Text = "Max K"
       Me.K2Max.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
       Me.K2Max.Width = 53
       '
       'FPset
       '
       Me.FPset.DisplayIndex = 8
       Me.FPset.Text = "FairPlay / Raw marks calculation method"
       Me.FPset.Width = 268
       '
       'SeqNo
       '
       Me.SeqNo.DisplayIndex = 2
       Me.SeqNo.Text = "Seq №"
       Me.SeqNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
       '
       'WarmUp
       '
       Me.WarmUp.Text = "W/Ups"
       Me.WarmUp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
       '
       'ImageList_Lock
       '
       Me.ImageList_Lock.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
       Me.ImageList_Lock.ImageSize = New System.Drawing.Size(16, 16)
       Me.ImageList_Lock.TransparentColor = System.Drawing.Color.Transparent
       '
       'Label7
       '
       Me.Label7.AutoSize = true
       Me.Label7.BackColor = System.Drawing.Color.Transparent
       Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
       Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
       Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
       Me.Label7.Location = New System.Drawing.Point(243, 35)
       Me.Label7.Name = "Label7"
       Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
       Me.Label7.Size = New System.Drawing.Size(75, 13)
       Me.Label7.TabIndex = 27
       Me.Label7.Text = "Sequence title"
       '
       'Label8
       '
       Me.Label8.AutoSize = true
       Me.Label8.BackColor = System.Drawing.Color.SeaShell
       Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
       Me.Label8.ForeColor = System.Drawing.Color.DarkRed
       Me.Label8.Location = New System.Drawing.Point(196, 6)
       Me.Label8.Name = "Label8"
       Me.Label8.Size = New System.Drawing.Size(81, 13)
       Me.Label8.TabIndex = 109
       Me.Label8.Text = "Aresti figures"
       Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
       '
       'PictureBox2
       '
       Me.PictureBox2.BackColor = System.Drawing.Color.SeaShell
       Me.PictureBox2.BackgroundImage = CType(resources.GetObject("PictureBox2.BackgroundImage"),System.Drawing.Image)
       Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
       Me.PictureBox2.InitialImage = Nothing
       Me.PictureBox2.Location = New System.Drawing.Point(-1, 25)
       Me.PictureBox2.Name = "PictureBox2"
       Me.PictureBox2.Size = New System.Drawing.Size(20, 20)
       Me.PictureBox2.TabIndex = 111
       Me.PictureBox2.TabStop = false
       '
       'Label10
       '
       Me.Label10.AutoSize = true
       Me.Label10.BackColor = System.Drawing.Color.SeaShell
       Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
       Me.Label10.ForeColor = System.Drawing.Color.Navy
       Me.Label10.Location = New System.Drawing.Point(5, 37)
       Me.Label10.Name = "Label10"
       Me.Label10.Size = New System.Drawing.Size(369, 26)
       Me.Label10.TabIndex = 109
       Me.Label10.Text = "     Do        guess a high or safe number, because if you later forget to update" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "it to the co"& _ 
        "rrect value your Results percentages will all be             / too low."
       Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
       '
       'Lab_MaxKinstr
       '
       Me.Lab_MaxKinstr.AutoSize = true
       Me.Lab_MaxKinstr.BackColor = System.Drawing.Color.SeaShell
       Me.Lab_MaxKinstr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
       Me.Lab_MaxKinstr.ForeColor = System.Drawing.Color.MidnightBlue
       Me.Lab_MaxKinstr.Location = New System.Drawing.Point(4, 6)
       Me.Lab_MaxKinstr.Name = "Lab_MaxKinstr"
       Me.Lab_MaxKinstr.Size = New System.Drawing.Size(375, 26)
       Me.Lab_MaxKinstr.TabIndex = 109
       Me.Lab_MaxKinstr.Text = "This is the maximum total K-value for the                           in the sequence." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "     If you don't know what this will be, enter            an"& _ 
        "d you can update it later."
       Me.Lab_MaxKinstr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
       '
       'Lab_FPSCJ
       '
       Me.Lab_FPSCJ.AutoSize = true
       Me.Lab_FPSCJ.BackColor = System.Drawing.Color.Transparent
       Me.Lab_FPSCJ.Cursor = System.Windows.Forms.Cursors.Default
       Me.Lab_FPSCJ.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
       Me.Lab_FPSCJ.ForeColor = System.Drawing.SystemColors.ControlText
       Me.Lab_FPSCJ.Location = New System.Drawing.Point(4, 11)
       Me.Lab_FPSCJ.Name = "Lab_FPSCJ"
       Me.Lab_FPSCJ.RightToLeft = System.Windows.Forms.RightToLeft.No
       Me.Lab_FPSCJ.Size = New System.Drawing.Size(89, 13)
       Me.Lab_FPSCJ.TabIndex = 27
       Me.Lab_FPSCJ.Text = "FPS Chief Judge:"
       '
       'GpBox_ChiefJudge
       '
       Me.GpBox_ChiefJudge.Controls.Add(Me.Rad_CJnscoring)
       Me.GpBox_ChiefJudge.Controls.Add(Me.Rad_CJscoring)
       Me.GpBox_ChiefJudge.Controls.Add(Me.Lab_FPSCJ)
       Me.GpBox_ChiefJudge.Location = New System.Drawing.Point(482, 75)
       Me.GpBox_ChiefJudge.Name = "GpBox_ChiefJudge"
       Me.GpBox_ChiefJudge.Size = New System.Drawing.Size(113, 71)
       Me.GpBox_ChiefJudge.TabIndex = 538
       Me.GpBox_ChiefJudge.TabStop = false
       '
       'Label6
       '
       Me.Label6.AutoSize = true
       Me.Label6.BackColor = System.Drawing.Color.Transparent
       Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
       Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
       Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
       Me.Label6.Location = New System.Drawing.Point(3, 11)
       Me.Label6.Name = "Label6"
       Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
       Me.Label6.Size = New System.Drawing.Size(111, 13)
       Me.Label6.TabIndex = 27
       Me.Label6.Text = "Score calculations by:"
       '
       'GpBox_CalcStyle
       '
       Me.GpBox_CalcStyle.Controls.Add(Me.Rad_FPSystem)
       Me.GpBox_CalcStyle.Controls.Add(Me.Rad_RawMarks)
       Me.GpBox_CalcStyle.Controls.Add(Me.Label6)
       Me.GpBox_CalcStyle.Location = New System.Drawing.Point(354, 75)
       Me.GpBox_CalcStyle.Name = "GpBox_CalcStyle"
       Me.GpBox_CalcStyle.Size = New System.Drawing.Size(116, 71)
       Me.GpBox_CalcStyle.TabIndex = 538
       Me.GpBox_CalcStyle.TabStop = false
       '
       'Label4
       '
       Me.Label4.AutoSize = true
       Me.Label4.BackColor = System.Drawing.Color.Transparent
       Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
       Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
       Me.Label4.ForeColor = System.Drawing.Color.DarkRed
       Me.Label4.Location = New System.Drawing.Point(14, 128)
       Me.Label4.Name = "Label4"
       Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
       Me.Label4.Size = New System.Drawing.Size(253, 12)
       Me.Label4.TabIndex = 27
       Me.Label4.Text = "Using FairPlay or Raw Marks in sequence score calculations"
       '
       'Label3
       '
       Me.Label3.AutoSize = true
       Me.Label3.BackColor = System.Drawing.Color.Transparent
       Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
       Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
       Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
       Me.Label3.Location = New System.Drawing.Point(12, 35)
       Me.Label3.Name = "Label3"
       Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
       Me.Label3.Size = New System.Drawing.Size(37, 13)
       Me.Label3.TabIndex = 27
       Me.Label3.Text = "Active"
       '
       'Label1
       '
       Me.Label1.AutoSize = true
       Me.Label1.BackColor = System.Drawing.Color.Transparent
       Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
       Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
       Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
       Me.Label1.Location = New System.Drawing.Point(503, 35)
       Me.Label1.Name = "Label1"
       Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
       Me.Label1.Size = New System.Drawing.Size(91, 13)
       Me.Label1.TabIndex = 27
       Me.Label1.Text = "Score col. header"
       '
       'Lab_MaxK2
       '
       Me.Lab_MaxK2.BackColor = System.Drawing.Color.Transparent
       Me.Lab_MaxK2.Cursor = System.Windows.Forms.Cursors.Default
       Me.Lab_MaxK2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
       Me.Lab_MaxK2.ForeColor = System.Drawing.SystemColors.ControlText
       Me.Lab_MaxK2.Location = New System.Drawing.Point(261, 83)
       Me.Lab_MaxK2.Name = "Lab_MaxK2"
       Me.Lab_MaxK2.RightToLeft = System.Windows.Forms.RightToLeft.No
       Me.Lab_MaxK2.Size = New System.Drawing.Size(90, 16)
       Me.Lab_MaxK2.TabIndex = 27
       Me.Lab_MaxK2.Text = "Max Fig-K"
       Me.Lab_MaxK2.TextAlign = System.Drawing.ContentAlignment.TopCenter
       '
       'PrintDialog1
       '
       Me.PrintDialog1.UseEXDialog = true
       '
       'PrintDocument1
       '
       '
       'ContextMenuStrip1
       '
       Me.ContextMenuStrip1.BackColor = System.Drawing.Color.Honeydew
       Me.ContextMenuStrip1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
       Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Toolstrip_Preview, Me.Toolstrip_Print, Me.ToolStrip_PrintDialog, Me.Ctx_SizeAndMargins, Me.ToolStripSeparator6, Me.Ctx_Logo, Me.Ctx_Locking, Me.Ctx_UserOptions, Me.Ctx_Highlight, Me.ToolStripSeparator1, Me.ToolStrip_SaveStay, Me.ToolStrip_SaveExit, Me.ToolStrip_DiscardExit, Me.ToolStripSeparator4, Me.Ctx_HelpSystem})
       Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
       Me.ContextMenuStrip1.ShowImageMargin = false
       Me.ContextMenuStrip1.Size = New System.Drawing.Size(219, 286)
       '
       'Toolstrip_Preview
       '
       Me.Toolstrip_Preview.Name = "Toolstrip_Preview"
       Me.Toolstrip_Preview.Size = New System.Drawing.Size(218, 22)
       Me.Toolstrip_Preview.Text = "Preview                               Ctrl + W"
       '
       'Toolstrip_Print
       '
       Me.Toolstrip_Print.Name = "Toolstrip_Print"
       Me.Toolstrip_Print.Size = New System.Drawing.Size(218, 22)
       Me.Toolstrip_Print.Text = "Print                                     Ctrl + P"
       '
       'ToolStrip_PrintDialog
       '
       Me.ToolStrip_PrintDialog.Name = "ToolStrip_PrintDialog"
       Me.ToolStrip_PrintDialog.Size = New System.Drawing.Size(218, 22)
       Me.ToolStrip_PrintDialog.Text = "Print dialog                           Ctrl + D"
       '
       'Ctx_SizeAndMargins
       '
       Me.Ctx_SizeAndMargins.Name = "Ctx_SizeAndMargins"
       Me.Ctx_SizeAndMargins.Size = New System.Drawing.Size(218, 22)
       Me.Ctx_SizeAndMargins.Text = "Print page size and margins"
       '
       'ToolStripSeparator6
       '
       Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
       Me.ToolStripSeparator6.Size = New System.Drawing.Size(215, 6)
       '
       'Ctx_Logo
       '
       Me.Ctx_Logo.Name = "Ctx_Logo"
       Me.Ctx_Logo.Size = New System.Drawing.Size(218, 22)
       Me.Ctx_Logo.Text = "Logo control"
       '
       'Ctx_Locking
       '
       Me.Ctx_Locking.Name = "Ctx_Locking"
       Me.Ctx_Locking.Size = New System.Drawing.Size(218, 22)
       Me.Ctx_Locking.Text = "Lock or Unlock Sequences"
       '
       'Ctx_UserOptions
       '
       Me.Ctx_UserOptions.Name = "Ctx_UserOptions"
       Me.Ctx_UserOptions.Size = New System.Drawing.Size(218, 22)
       Me.Ctx_UserOptions.Text = "Contest settings and defaults"
       '
       'Ctx_Highlight
       '
       Me.Ctx_Highlight.Name = "Ctx_Highlight"
       Me.Ctx_Highlight.Size = New System.Drawing.Size(218, 22)
       Me.Ctx_Highlight.Text = "Print highlighter on - click to turn off"
       '
       'ToolStripSeparator1
       '
       Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
       Me.ToolStripSeparator1.Size = New System.Drawing.Size(215, 6)
       '
       'ToolStrip_SaveStay
       '
       Me.ToolStrip_SaveStay.Name = "ToolStrip_SaveStay"
       Me.ToolStrip_SaveStay.Size = New System.Drawing.Size(218, 22)
       Me.ToolStrip_SaveStay.Text = "Save changes and Stay"
       '
       'ToolStrip_SaveExit
       '
       Me.ToolStrip_SaveExit.Name = "ToolStrip_SaveExit"
       Me.ToolStrip_SaveExit.Size = New System.Drawing.Size(218, 22)
       Me.ToolStrip_SaveExit.Text = "Save changes and Exit"
       '
       'ToolStrip_DiscardExit
       '
       Me.ToolStrip_DiscardExit.Name = "ToolStrip_DiscardExit"
       Me.ToolStrip_DiscardExit.Size = New System.Drawing.Size(218, 22)
       Me.ToolStrip_DiscardExit.Text = "Discard changes and Exit"
       '
       'ToolStripSeparator4
       '
       Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
       Me.ToolStripSeparator4.Size = New System.Drawing.Size(215, 6)
       '
       'Ctx_HelpSystem
       '
       Me.Ctx_HelpSystem.Name = "Ctx_HelpSystem"
       Me.Ctx_HelpSystem.Size = New System.Drawing.Size(218, 22)
       Me.Ctx_HelpSystem.Text = "Instructions for this form"
       '
       'OutputList
       '
       Me.OutputList.AutoSize = false
       Me.OutputList.BackColor = System.Drawing.Color.Honeydew
       Me.OutputList.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
       Me.OutputList.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Output_Preview, Me.Output_Print, Me.Output_PrintDialog})
       Me.OutputList.Name = "CtxMenuOutput"
       Me.OutputList.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
       Me.OutputList.Size = New System.Drawing.Size(155, 69)
       '
       'Output_Preview
       '
       Me.Output_Preview.Image = CType(resources.GetObject("Output_Preview.Image"),System.Drawing.Image)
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
       'Output_PrintDialog
       '
       Me.Output_PrintDialog.Image = CType(resources.GetObject("Output_PrintDialog.Image"),System.Drawing.Image)
       Me.Output_PrintDialog.Name = "Output_PrintDialog"
       Me.Output_PrintDialog.Size = New System.Drawing.Size(180, 22)
       Me.Output_PrintDialog.Text = "Print dialog      Ctrl + D"
       '
       'Panel_DoWork
       '
       Me.Panel_DoWork.BackColor = System.Drawing.Color.FromArgb(CType(CType(240,Byte),Integer), CType(CType(240,Byte),Integer), CType(CType(255,Byte),Integer))
       Me.Panel_DoWork.Controls.Add(Me.Btn_CloseForm)
       Me.Panel_DoWork.Controls.Add(Me.Pan_EdgeDown)
       Me.Panel_DoWork.Controls.Add(Me.Btn_Output)
       Me.Panel_DoWork.Controls.Add(Me.Panel1)
       Me.Panel_DoWork.Location = New System.Drawing.Point(7, 282)
       Me.Panel_DoWork.Name = "Panel_DoWork"
       Me.Panel_DoWork.Size = New System.Drawing.Size(958, 195)
       Me.Panel_DoWork.TabIndex = 532
       '
       'Btn_CloseForm
       '
       Me.Btn_CloseForm.ForeColor = System.Drawing.SystemColors.ControlText
       Me.Btn_CloseForm.Image = CType(resources.GetObject("Btn_CloseForm.Image"),System.Drawing.Image)
       Me.Btn_CloseForm.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
       Me.Btn_CloseForm.Location = New System.Drawing.Point(1, 159)
       Me.Btn_CloseForm.Name = "Btn_CloseForm"
       Me.Btn_CloseForm.Size = New System.Drawing.Size(119, 23)
       Me.Btn_CloseForm.TabIndex = 583
       Me.Btn_CloseForm.Text = "Save • Stay / Exit"
       Me.Btn_CloseForm.TextAlign = System.Drawing.ContentAlignment.MiddleRight
       Me.Btn_CloseForm.UseVisualStyleBackColor = true
       '
       'Pan_EdgeDown
       '
       Me.Pan_EdgeDown.Controls.Add(Me.PictureBox1)
       Me.Pan_EdgeDown.Controls.Add(Me.Label13)
       Me.Pan_EdgeDown.Controls.Add(Me.Label14)
       Me.Pan_EdgeDown.Location = New System.Drawing.Point(706, 170)
       Me.Pan_EdgeDown.Name = "Pan_EdgeDown"
       Me.Pan_EdgeDown.Size = New System.Drawing.Size(158, 20)
       Me.Pan_EdgeDown.TabIndex = 580
       '
       'PictureBox1
       '
       Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"),System.Drawing.Image)
       Me.PictureBox1.InitialImage = Nothing
       Me.PictureBox1.Location = New System.Drawing.Point(50, 5)
       Me.PictureBox1.Name = "PictureBox1"
       Me.PictureBox1.Size = New System.Drawing.Size(11, 13)
       Me.PictureBox1.TabIndex = 577
       Me.PictureBox1.TabStop = false
       '
       'Label13
       '
       Me.Label13.AutoSize = true
       Me.Label13.BackColor = System.Drawing.Color.Transparent
       Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
       Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
       Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(176,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
       Me.Label13.Location = New System.Drawing.Point(3, 4)
       Me.Label13.Name = "Label13"
       Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
       Me.Label13.Size = New System.Drawing.Size(47, 12)
       Me.Label13.TabIndex = 575
       Me.Label13.Text = "Grab edge"
       '
       'Label14
       '
       Me.Label14.AutoSize = true
       Me.Label14.BackColor = System.Drawing.Color.Transparent
       Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
       Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
       Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(176,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
       Me.Label14.Location = New System.Drawing.Point(62, 4)
       Me.Label14.Name = "Label14"
       Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
       Me.Label14.Size = New System.Drawing.Size(93, 12)
       Me.Label14.TabIndex = 575
       Me.Label14.Text = "to change form height"
       '
       'Btn_Output
       '
       Me.Btn_Output.ForeColor = System.Drawing.Color.DarkBlue
       Me.Btn_Output.Image = CType(resources.GetObject("Btn_Output.Image"),System.Drawing.Image)
       Me.Btn_Output.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
       Me.Btn_Output.Location = New System.Drawing.Point(126, 159)
       Me.Btn_Output.Name = "Btn_Output"
       Me.Btn_Output.Size = New System.Drawing.Size(91, 23)
       Me.Btn_Output.TabIndex = 578
       Me.Btn_Output.Text = "     Output ..."
       Me.Btn_Output.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
       Me.Btn_Output.UseVisualStyleBackColor = true
       '
       'Panel1
       '
       Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer))
       Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
       Me.Panel1.Controls.Add(Me.GroupBox1)
       Me.Panel1.Controls.Add(Me.Panel2)
       Me.Panel1.Controls.Add(Me.Lab_RawOrFPS_1)
       Me.Panel1.Controls.Add(Me.HdrStrip_1)
       Me.Panel1.Controls.Add(Me.Label3)
       Me.Panel1.Controls.Add(Me.Btn_EditSeq)
       Me.Panel1.Controls.Add(Me.Btn_SeqAdd)
       Me.Panel1.Controls.Add(Me.GpBox_ChiefJudge)
       Me.Panel1.Controls.Add(Me.Lab_MaxK2)
       Me.Panel1.Controls.Add(Me.Chk_Active)
       Me.Panel1.Controls.Add(Me.Btn_Clear)
       Me.Panel1.Controls.Add(Me.Txt_MaxK2)
       Me.Panel1.Controls.Add(Me.GpBox_CalcStyle)
       Me.Panel1.Controls.Add(Me.Label1)
       Me.Panel1.Controls.Add(Me.Combo_SeqName)
       Me.Panel1.Controls.Add(Me.Label9)
       Me.Panel1.Controls.Add(Me.Label7)
       Me.Panel1.Controls.Add(Me.Btn_FPSvsRaw)
       Me.Panel1.Controls.Add(Me.Label26)
       Me.Panel1.Controls.Add(Me.Combo_RepHdr)
       Me.Panel1.Controls.Add(Me.Label4)
       Me.Panel1.Controls.Add(Me.ComboSeqLevel)
       Me.Panel1.Controls.Add(Me.Label27)
       Me.Panel1.Controls.Add(Me.ComboK1K2K3)
       Me.Panel1.Location = New System.Drawing.Point(0, 1)
       Me.Panel1.Name = "Panel1"
       Me.Panel1.Size = New System.Drawing.Size(955, 152)
       Me.Panel1.TabIndex = 538
       '
       'Panel2
       '
       Me.Panel2.BackColor = System.Drawing.Color.Honeydew
       Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
       Me.Panel2.Controls.Add(Me.Lab_RawOrFPS_2)
       Me.Panel2.Location = New System.Drawing.Point(606, 97)
       Me.Panel2.Name = "Panel2"
       Me.Panel2.Size = New System.Drawing.Size(255, 49)
       Me.Panel2.TabIndex = 578
       '
       'Lab_RawOrFPS_2
       '
       Me.Lab_RawOrFPS_2.BackColor = System.Drawing.Color.Honeydew
       Me.Lab_RawOrFPS_2.Cursor = System.Windows.Forms.Cursors.Default
       Me.Lab_RawOrFPS_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
       Me.Lab_RawOrFPS_2.ForeColor = System.Drawing.Color.DarkBlue
       Me.Lab_RawOrFPS_2.Location = New System.Drawing.Point(3, 3)
       Me.Lab_RawOrFPS_2.Name = "Lab_RawOrFPS_2"
       Me.Lab_RawOrFPS_2.RightToLeft = System.Windows.Forms.RightToLeft.No
       Me.Lab_RawOrFPS_2.Size = New System.Drawing.Size(239, 39)
       Me.Lab_RawOrFPS_2.TabIndex = 27
       Me.Lab_RawOrFPS_2.Text = "Raw Grade sequences use the HZ count per figure for the majority test. Sequences "& _ 
    "prior to 2014 originally used the '0.0' test with no HZ."
       Me.Lab_RawOrFPS_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
       '
       'Lab_RawOrFPS_1
       '
       Me.Lab_RawOrFPS_1.BackColor = System.Drawing.Color.Transparent
       Me.Lab_RawOrFPS_1.Cursor = System.Windows.Forms.Cursors.Default
       Me.Lab_RawOrFPS_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
       Me.Lab_RawOrFPS_1.ForeColor = System.Drawing.Color.DarkBlue
       Me.Lab_RawOrFPS_1.Location = New System.Drawing.Point(617, 81)
       Me.Lab_RawOrFPS_1.Name = "Lab_RawOrFPS_1"
       Me.Lab_RawOrFPS_1.RightToLeft = System.Windows.Forms.RightToLeft.No
       Me.Lab_RawOrFPS_1.Size = New System.Drawing.Size(240, 15)
       Me.Lab_RawOrFPS_1.TabIndex = 546
       Me.Lab_RawOrFPS_1.Text = "Raw Grades and majority Hard Zero tests"
       Me.Lab_RawOrFPS_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
       '
       'HdrStrip_1
       '
       Me.HdrStrip_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64,Byte),Integer), CType(CType(70,Byte),Integer), CType(CType(128,Byte),Integer))
       Me.HdrStrip_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
       Me.HdrStrip_1.ForeColor = System.Drawing.Color.White
       Me.HdrStrip_1.Location = New System.Drawing.Point(0, 0)
       Me.HdrStrip_1.Name = "HdrStrip_1"
       Me.HdrStrip_1.Size = New System.Drawing.Size(954, 23)
       Me.HdrStrip_1.TabIndex = 545
       Me.HdrStrip_1.Text = "  Create a new Sequence, or Select and Edit an existing Sequence: "
       Me.HdrStrip_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
       '
       'Label9
       '
       Me.Label9.AutoSize = true
       Me.Label9.BackColor = System.Drawing.Color.Transparent
       Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
       Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
       Me.Label9.ForeColor = System.Drawing.Color.RoyalBlue
       Me.Label9.Location = New System.Drawing.Point(317, 35)
       Me.Label9.Name = "Label9"
       Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
       Me.Label9.Size = New System.Drawing.Size(184, 12)
       Me.Label9.TabIndex = 27
       Me.Label9.Text = "<−  Select from the list or write your own   −>"
       '
       'Pan_MaxKinst1
       '
       Me.Pan_MaxKinst1.BackColor = System.Drawing.Color.SeaShell
       Me.Pan_MaxKinst1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
       Me.Pan_MaxKinst1.Controls.Add(Me.Label16)
       Me.Pan_MaxKinst1.Controls.Add(Me.Label20)
       Me.Pan_MaxKinst1.Controls.Add(Me.Label11)
       Me.Pan_MaxKinst1.Controls.Add(Me.PictureBox2)
       Me.Pan_MaxKinst1.Controls.Add(Me.Label8)
       Me.Pan_MaxKinst1.Controls.Add(Me.Lab_MaxKinstr)
       Me.Pan_MaxKinst1.Controls.Add(Me.Label10)
       Me.Pan_MaxKinst1.Location = New System.Drawing.Point(83, 247)
       Me.Pan_MaxKinst1.Name = "Pan_MaxKinst1"
       Me.Pan_MaxKinst1.Size = New System.Drawing.Size(385, 73)
       Me.Pan_MaxKinst1.TabIndex = 577
       '
       'Label16
       '
       Me.Label16.AutoSize = true
       Me.Label16.BackColor = System.Drawing.Color.SeaShell
       Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
       Me.Label16.ForeColor = System.Drawing.Color.MediumBlue
       Me.Label16.Location = New System.Drawing.Point(210, 17)
       Me.Label16.Name = "Label16"
       Me.Label16.Size = New System.Drawing.Size(36, 15)
       Me.Label16.TabIndex = 112
       Me.Label16.Text = "UNK"
       Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
       '
       'Label20
       '
       Me.Label20.AutoSize = true
       Me.Label20.BackColor = System.Drawing.Color.SeaShell
       Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
       Me.Label20.ForeColor = System.Drawing.Color.DarkRed
       Me.Label20.Location = New System.Drawing.Point(275, 50)
       Me.Label20.Name = "Label20"
       Me.Label20.Size = New System.Drawing.Size(41, 13)
       Me.Label20.TabIndex = 109
       Me.Label20.Text = "wrong"
       Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
       '
       'Label11
       '
       Me.Label11.AutoSize = true
       Me.Label11.BackColor = System.Drawing.Color.SeaShell
       Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
       Me.Label11.ForeColor = System.Drawing.Color.DarkRed
       Me.Label11.Location = New System.Drawing.Point(36, 37)
       Me.Label11.Name = "Label11"
       Me.Label11.Size = New System.Drawing.Size(25, 13)
       Me.Label11.TabIndex = 109
       Me.Label11.Text = "not"
       Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
       '
       'Label2
       '
       Me.Label2.AutoSize = true
       Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
       Me.Label2.ForeColor = System.Drawing.Color.DarkBlue
       Me.Label2.Location = New System.Drawing.Point(25, 28)
       Me.Label2.Name = "Label2"
       Me.Label2.Size = New System.Drawing.Size(183, 12)
       Me.Label2.TabIndex = 547
       Me.Label2.Text = "Click the Padlock to change the Lock status"
       '
       'MenuStrip1
       '
       Me.MenuStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
       Me.MenuStrip1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
       Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UtilitiesToolStripMenuItem, Me.SortingToolStripMenuItem, Me.OutputToolStripMenuItem, Me.Menu_Info})
       Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
       Me.MenuStrip1.Name = "MenuStrip1"
       Me.MenuStrip1.Size = New System.Drawing.Size(970, 24)
       Me.MenuStrip1.TabIndex = 533
       Me.MenuStrip1.Text = "MenuStrip1"
       '
       'UtilitiesToolStripMenuItem
       '
       Me.UtilitiesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_Import, Me.Menu_Locking, Me.Menu_TitleEdit, Me.ToolStripSeparator7, Me.Menu_Defaults})
       Me.UtilitiesToolStripMenuItem.Image = My.Resources.Resources.menu_toolbox1
       Me.UtilitiesToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
       Me.UtilitiesToolStripMenuItem.Name = "UtilitiesToolStripMenuItem"
       Me.UtilitiesToolStripMenuItem.Size = New System.Drawing.Size(72, 20)
       Me.UtilitiesToolStripMenuItem.Text = "Toolbox"
       '
       'Menu_Import
       '
       Me.Menu_Import.Image = CType(resources.GetObject("Menu_Import.Image"),System.Drawing.Image)
       Me.Menu_Import.Name = "Menu_Import"
       Me.Menu_Import.Size = New System.Drawing.Size(277, 22)
       Me.Menu_Import.Text = "Import Sequences from another Contest file"
       '
       'Menu_Locking
       '
       Me.Menu_Locking.Image = CType(resources.GetObject("Menu_Locking.Image"),System.Drawing.Image)
       Me.Menu_Locking.Name = "Menu_Locking"
       Me.Menu_Locking.Size = New System.Drawing.Size(277, 22)
       Me.Menu_Locking.Text = "Lock or Unlock Sequences"
       '
       'Menu_TitleEdit
       '
       Me.Menu_TitleEdit.Name = "Menu_TitleEdit"
       Me.Menu_TitleEdit.Size = New System.Drawing.Size(277, 22)
       Me.Menu_TitleEdit.Text = "Output title editing (set in code)"
       '
       'ToolStripSeparator7
       '
       Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
       Me.ToolStripSeparator7.Size = New System.Drawing.Size(274, 6)
       '
       'Menu_Defaults
       '
       Me.Menu_Defaults.Image = CType(resources.GetObject("Menu_Defaults.Image"),System.Drawing.Image)
       Me.Menu_Defaults.Name = "Menu_Defaults"
       Me.Menu_Defaults.Size = New System.Drawing.Size(277, 22)
       Me.Menu_Defaults.Text = "Settings and Defaults in this Contest file"
       '
       'SortingToolStripMenuItem
       '
       Me.SortingToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_SortLock, Me.Menu_SortSeqNo, Me.Menu_SortLevel, Me.Menu_SortTitle, Me.Menu_SortActive, Me.Menu_SortHeader, Me.Menu_SortKstyle, Me.Menu_SortMaxK, Me.Menu_SortCalcMethod, Me.Menu_SortWarmUp})
       Me.SortingToolStripMenuItem.Image = CType(resources.GetObject("SortingToolStripMenuItem.Image"),System.Drawing.Image)
       Me.SortingToolStripMenuItem.Name = "SortingToolStripMenuItem"
       Me.SortingToolStripMenuItem.Size = New System.Drawing.Size(94, 20)
       Me.SortingToolStripMenuItem.Text = "Sorting by ..."
       '
       'Menu_SortLock
       '
       Me.Menu_SortLock.Name = "Menu_SortLock"
       Me.Menu_SortLock.Size = New System.Drawing.Size(164, 22)
       Me.Menu_SortLock.Text = "Lock status"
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
       Me.Menu_SortLevel.Text = "Level or Category"
       '
       'Menu_SortTitle
       '
       Me.Menu_SortTitle.Name = "Menu_SortTitle"
       Me.Menu_SortTitle.Size = New System.Drawing.Size(164, 22)
       Me.Menu_SortTitle.Text = "Sequence title"
       '
       'Menu_SortActive
       '
       Me.Menu_SortActive.Name = "Menu_SortActive"
       Me.Menu_SortActive.Size = New System.Drawing.Size(164, 22)
       Me.Menu_SortActive.Text = "Active status"
       '
       'Menu_SortHeader
       '
       Me.Menu_SortHeader.Name = "Menu_SortHeader"
       Me.Menu_SortHeader.Size = New System.Drawing.Size(164, 22)
       Me.Menu_SortHeader.Text = "Report header"
       '
       'Menu_SortKstyle
       '
       Me.Menu_SortKstyle.Name = "Menu_SortKstyle"
       Me.Menu_SortKstyle.Size = New System.Drawing.Size(164, 22)
       Me.Menu_SortKstyle.Text = "K-factor style"
       '
       'Menu_SortMaxK
       '
       Me.Menu_SortMaxK.Name = "Menu_SortMaxK"
       Me.Menu_SortMaxK.Size = New System.Drawing.Size(164, 22)
       Me.Menu_SortMaxK.Text = "Maximum K value"
       '
       'Menu_SortCalcMethod
       '
       Me.Menu_SortCalcMethod.Name = "Menu_SortCalcMethod"
       Me.Menu_SortCalcMethod.Size = New System.Drawing.Size(164, 22)
       Me.Menu_SortCalcMethod.Text = "Calculation method"
       '
       'Menu_SortWarmUp
       '
       Me.Menu_SortWarmUp.Name = "Menu_SortWarmUp"
       Me.Menu_SortWarmUp.Size = New System.Drawing.Size(164, 22)
       Me.Menu_SortWarmUp.Text = "Warm-Ups in Calcs"
       '
       'OutputToolStripMenuItem
       '
       Me.OutputToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_Preview, Me.Menu_Print, Me.Menu_PrintDialog, Me.ToolStripSeparator3, Me.Menu_Logo, Me.Menu_Margins, Me.ToolStripSeparator5, Me.Menu_Highlight})
       Me.OutputToolStripMenuItem.Image = My.Resources.Resources.menu_output2
       Me.OutputToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
       Me.OutputToolStripMenuItem.Name = "OutputToolStripMenuItem"
       Me.OutputToolStripMenuItem.Size = New System.Drawing.Size(62, 20)
       Me.OutputToolStripMenuItem.Text = "Output"
       '
       'Menu_Preview
       '
       Me.Menu_Preview.Image = CType(resources.GetObject("Menu_Preview.Image"),System.Drawing.Image)
       Me.Menu_Preview.Name = "Menu_Preview"
       Me.Menu_Preview.Size = New System.Drawing.Size(240, 22)
       Me.Menu_Preview.Text = "Preview                             Ctrl + W"
       '
       'Menu_Print
       '
       Me.Menu_Print.Image = CType(resources.GetObject("Menu_Print.Image"),System.Drawing.Image)
       Me.Menu_Print.Name = "Menu_Print"
       Me.Menu_Print.Size = New System.Drawing.Size(240, 22)
       Me.Menu_Print.Text = "Print                                   Ctrl + P"
       '
       'Menu_PrintDialog
       '
       Me.Menu_PrintDialog.Image = CType(resources.GetObject("Menu_PrintDialog.Image"),System.Drawing.Image)
       Me.Menu_PrintDialog.Name = "Menu_PrintDialog"
       Me.Menu_PrintDialog.Size = New System.Drawing.Size(240, 22)
       Me.Menu_PrintDialog.Text = "Print dialog                         Ctrl + D"
       '
       'ToolStripSeparator3
       '
       Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
       Me.ToolStripSeparator3.Size = New System.Drawing.Size(237, 6)
       '
       'Menu_Logo
       '
       Me.Menu_Logo.Image = CType(resources.GetObject("Menu_Logo.Image"),System.Drawing.Image)
       Me.Menu_Logo.Name = "Menu_Logo"
       Me.Menu_Logo.Size = New System.Drawing.Size(240, 22)
       Me.Menu_Logo.Text = "Logo control"
       '
       'Menu_Margins
       '
       Me.Menu_Margins.Image = CType(resources.GetObject("Menu_Margins.Image"),System.Drawing.Image)
       Me.Menu_Margins.Name = "Menu_Margins"
       Me.Menu_Margins.Size = New System.Drawing.Size(240, 22)
       Me.Menu_Margins.Text = "Print page size and margins"
       '
       'ToolStripSeparator5
       '
       Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
       Me.ToolStripSeparator5.Size = New System.Drawing.Size(237, 6)
       '
       'Menu_Highlight
       '
       Me.Menu_Highlight.Name = "Menu_Highlight"
       Me.Menu_Highlight.Size = New System.Drawing.Size(240, 22)
       Me.Menu_Highlight.Text = "Print highlighter on - click to turn off"
       Me.Menu_Highlight.ToolTipText = "Colour > Contest settings and defaults"
       '
       'Menu_Info
       '
       Me.Menu_Info.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_Help, Me.Menu_RawOrFPS, Me.Menu_ScoreOrNscoreCJ})
       Me.Menu_Info.Image = My.Resources.Resources.menu_help1
       Me.Menu_Info.Name = "Menu_Info"
       Me.Menu_Info.Size = New System.Drawing.Size(57, 20)
       Me.Menu_Info.Text = "Help"
       '
       'Menu_Help
       '
       Me.Menu_Help.Name = "Menu_Help"
       Me.Menu_Help.Size = New System.Drawing.Size(243, 22)
       Me.Menu_Help.Text = "Instructions for this form"
       '
       'Menu_RawOrFPS
       '
       Me.Menu_RawOrFPS.Name = "Menu_RawOrFPS"
       Me.Menu_RawOrFPS.Size = New System.Drawing.Size(243, 22)
       Me.Menu_RawOrFPS.Text = "Use Raw Grades or FairPlay"
       '
       'Menu_ScoreOrNscoreCJ
       '
       Me.Menu_ScoreOrNscoreCJ.Name = "Menu_ScoreOrNscoreCJ"
       Me.Menu_ScoreOrNscoreCJ.Size = New System.Drawing.Size(243, 22)
       Me.Menu_ScoreOrNscoreCJ.Text = "Scoring or Non-Scoring Chief Judge"
       '
       'Label5
       '
       Me.Label5.AutoSize = true
       Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
       Me.Label5.ForeColor = System.Drawing.Color.DarkBlue
       Me.Label5.Location = New System.Drawing.Point(297, 28)
       Me.Label5.Name = "Label5"
       Me.Label5.Size = New System.Drawing.Size(345, 12)
       Me.Label5.TabIndex = 547
       Me.Label5.Text = "Click column headers to sort the table by that column, click again to reverse the"& _ 
    " sort"
       '
       'Timer_DropList
       '
       '
       'Timer_LineSel
       '
       '
       'SaveList
       '
       Me.SaveList.AutoSize = false
       Me.SaveList.BackColor = System.Drawing.Color.Honeydew
       Me.SaveList.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_SaveStay, Me.Menu_SaveExit, Me.ToolStripSeparator2, Me.Menu_DiscardExit})
       Me.SaveList.Name = "SaveList2"
       Me.SaveList.Size = New System.Drawing.Size(167, 75)
       '
       'Menu_SaveStay
       '
       Me.Menu_SaveStay.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
       Me.Menu_SaveStay.Image = CType(resources.GetObject("Menu_SaveStay.Image"),System.Drawing.Image)
       Me.Menu_SaveStay.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
       Me.Menu_SaveStay.Name = "Menu_SaveStay"
       Me.Menu_SaveStay.Size = New System.Drawing.Size(195, 22)
       Me.Menu_SaveStay.Text = "Save changes and Stay"
       '
       'Menu_SaveExit
       '
       Me.Menu_SaveExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
       Me.Menu_SaveExit.Image = CType(resources.GetObject("Menu_SaveExit.Image"),System.Drawing.Image)
       Me.Menu_SaveExit.Name = "Menu_SaveExit"
       Me.Menu_SaveExit.Size = New System.Drawing.Size(195, 22)
       Me.Menu_SaveExit.Text = "Save changes and Exit"
       '
       'ToolStripSeparator2
       '
       Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
       Me.ToolStripSeparator2.Size = New System.Drawing.Size(163, 6)
       '
       'Menu_DiscardExit
       '
       Me.Menu_DiscardExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
       Me.Menu_DiscardExit.Image = CType(resources.GetObject("Menu_DiscardExit.Image"),System.Drawing.Image)
       Me.Menu_DiscardExit.Name = "Menu_DiscardExit"
       Me.Menu_DiscardExit.Size = New System.Drawing.Size(195, 22)
       Me.Menu_DiscardExit.Text = "Discard changes and Exit"
       '
       'Label17
       '
       Me.Label17.AutoSize = true
       Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
       Me.Label17.ForeColor = System.Drawing.Color.DarkBlue
       Me.Label17.Location = New System.Drawing.Point(816, 28)
       Me.Label17.Name = "Label17"
       Me.Label17.Size = New System.Drawing.Size(92, 12)
       Me.Label17.TabIndex = 547
       Me.Label17.Text = "During Results Calcs"
       '
       'Label18
       '
       Me.Label18.AutoSize = true
       Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
       Me.Label18.ForeColor = System.Drawing.Color.DarkBlue
       Me.Label18.Location = New System.Drawing.Point(15, 26)
       Me.Label18.Name = "Label18"
       Me.Label18.Size = New System.Drawing.Size(13, 13)
       Me.Label18.TabIndex = 547
       Me.Label18.Text = "↓"
       '
       'Label19
       '
       Me.Label19.AutoSize = true
       Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
       Me.Label19.ForeColor = System.Drawing.Color.DarkBlue
       Me.Label19.Location = New System.Drawing.Point(908, 26)
       Me.Label19.Name = "Label19"
       Me.Label19.Size = New System.Drawing.Size(13, 13)
       Me.Label19.TabIndex = 547
       Me.Label19.Text = "↓"
       '
       'Frm_SequenceManager
       '
       Me.AcceptButton = Me.Btn_SeqAdd
       Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
       Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
       Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240,Byte),Integer), CType(CType(240,Byte),Integer), CType(CType(255,Byte),Integer))
       Me.ClientSize = New System.Drawing.Size(970, 479)
       Me.ContextMenuStrip = Me.ContextMenuStrip1
       Me.Controls.Add(Me.Pan_MaxKinst1)
       Me.Controls.Add(Me.Label19)
       Me.Controls.Add(Me.Label18)
       Me.Controls.Add(Me.Label17)
       Me.Controls.Add(Me.Label5)
       Me.Controls.Add(Me.Label2)
       Me.Controls.Add(Me.MenuStrip1)
       Me.Controls.Add(Me.Panel_DoWork)
       Me.Controls.Add(Me.LstV_Seq)
       Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
       Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
       Me.KeyPreview = true
       Me.MaximizeBox = false
       Me.MaximumSize = New System.Drawing.Size(986, 1200)
       Me.MinimizeBox = false
       Me.MinimumSize = New System.Drawing.Size(986, 518)
       Me.Name = "Frm_SequenceManager"
       Me.Text = "Frm_SequenceAdd"
       Me.GroupBox1.ResumeLayout(false)
       Me.GroupBox1.PerformLayout
       CType(Me.PictureBox2,System.ComponentModel.ISupportInitialize).EndInit
       Me.GpBox_ChiefJudge.ResumeLayout(false)
       Me.GpBox_ChiefJudge.PerformLayout
       Me.GpBox_CalcStyle.ResumeLayout(false)
       Me.GpBox_CalcStyle.PerformLayout
       Me.ContextMenuStrip1.ResumeLayout(false)
       Me.OutputList.ResumeLayout(false)
       Me.Panel_DoWork.ResumeLayout(false)
       Me.Pan_EdgeDown.ResumeLayout(false)
       Me.Pan_EdgeDown.PerformLayout
       CType(Me.PictureBox1,System.ComponentModel.ISupportInitialize).EndInit
       Me.Panel1.ResumeLayout(false)
       Me.Panel1.PerformLayout
       Me.Panel2.ResumeLayout(false)
       Me.Pan_MaxKinst1.ResumeLayout(false)
       Me.Pan_MaxKinst1.PerformLayout
       Me.MenuStrip1.ResumeLayout(false)
       Me.MenuStrip1.PerformLayout
       Me.SaveList.ResumeLayout(false)
       Me.ResumeLayout(false)
       Me.PerformLayout

End Sub

#End Region

End Class
