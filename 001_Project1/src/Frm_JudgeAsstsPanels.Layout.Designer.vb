Partial Class Frm_JudgeAsstsPanels
    Inherits System.Windows.Forms.Form

    'NOTE: the following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_JudgeAsstsPanels))
        Me.LstV_AstReg = New System.Windows.Forms.ListView()
        Me.AstNotAlloc = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.AstReg = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.AstNat = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LstV_JdgReg = New System.Windows.Forms.ListView()
        Me.JdgAvailable = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.JdgNat = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.JdgReg0 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Pan_MidSub = New System.Windows.Forms.Panel()
        Me.Btn_JdgAdd = New System.Windows.Forms.Button()
        Me.Btn_JdgRemove = New System.Windows.Forms.Button()
        Me.Btn_JdgUp = New System.Windows.Forms.Button()
        Me.Btn_JdgDn = New System.Windows.Forms.Button()
        Me.Btn_AddAsst = New System.Windows.Forms.Button()
        Me.Btn_AstRemove = New System.Windows.Forms.Button()
        Me.Btn_JdgNotAct = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Btn_JdgAct = New System.Windows.Forms.Button()
        Me.Btn_ClearList = New System.Windows.Forms.Button()
        Me.LstV_JdgSeq = New System.Windows.Forms.ListView()
        Me.JdgRegNo = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.JdgCpbNum = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.JdgName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.JdgNation = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.JdgStatus = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.AstRegNo = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.AsstName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.AstNation = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Lab_ConCJscoring = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Lab_ContestCJ = New System.Windows.Forms.Label()
        Me.Lab_AltCJ = New System.Windows.Forms.Label()
        Me.Btn_AltCJclear = New System.Windows.Forms.Button()
        Me.Btn_AltCJset = New System.Windows.Forms.Button()
        Me.LblSeqCopied_2 = New System.Windows.Forms.Label()
        Me.LblSeqCopied_1 = New System.Windows.Forms.Label()
        Me.Btn_PasteJudges = New System.Windows.Forms.Button()
        Me.Btn_CopyJudges = New System.Windows.Forms.Button()
        Me.Lab_FPsetDesc = New System.Windows.Forms.Label()
        Me.ComboSeq = New System.Windows.Forms.ComboBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Btn_AllocateAll = New System.Windows.Forms.Button()
        Me.Btn_ClearSelections = New System.Windows.Forms.Button()
        Me.Pbx_Lock = New System.Windows.Forms.PictureBox()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStrip_Preview = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_Print = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_PrintDialog = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripLogo = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintPageSizeAndMargins = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemCSV = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStrip_Flags = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_FAIflags = New System.Windows.Forms.ToolStripMenuItem()
        Me.Toolstrip_Highlight = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_MemChapt = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeqLocking = New System.Windows.Forms.ToolStripMenuItem()
        Me.UserOptions = New System.Windows.Forms.ToolStripMenuItem()
        Me.InstructionsForThisForm = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer_MouseDown = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_DropDelay = New System.Windows.Forms.Timer(Me.components)
        Me.Lab_SeqStyle = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.UtilitiesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Locking = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_TitleEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Defaults = New System.Windows.Forms.ToolStripMenuItem()
        Me.OutputToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Preview = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Print = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_PrintDialog = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_CSV = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Logo = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Margins = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_Flags = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_FAIflags = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Highlight = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_MemChap = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Info = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_instructions = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_scoringCJ = New System.Windows.Forms.ToolStripMenuItem()
        Me.Pan_Bottom = New System.Windows.Forms.Panel()
        Me.Pan_EdgeDown = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Lab_HeightExt = New System.Windows.Forms.Label()
        Me.Btn_Output = New System.Windows.Forms.Button()
        Me.Btn_CloseForm = New System.Windows.Forms.Button()
        Me.Pan_3 = New System.Windows.Forms.Panel()
        Me.HdrStrip_8 = New System.Windows.Forms.Label()
        Me.Pan_2 = New System.Windows.Forms.Panel()
        Me.HdrStrip_7 = New System.Windows.Forms.Label()
        Me.Pan_Top = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.HdrStrip_2 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Rad_Number = New System.Windows.Forms.RadioButton()
        Me.Rad_Level = New System.Windows.Forms.RadioButton()
        Me.Rad_Title = New System.Windows.Forms.RadioButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Pan_Middle = New System.Windows.Forms.Panel()
        Me.HdrStrip_6 = New System.Windows.Forms.Label()
        Me.OutputList = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Output_Preview = New System.Windows.Forms.ToolStripMenuItem()
        Me.Output_Print = New System.Windows.Forms.ToolStripMenuItem()
        Me.Output_Dialog = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.OutputCSV = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer_DropList = New System.Windows.Forms.Timer(Me.components)
        Me.SaveList = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Menu_SaveStay = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_SaveExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_DiscardExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.Pan_MidSub.SuspendLayout()
        CType(Me.Pbx_Lock, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.Pan_Bottom.SuspendLayout()
        Me.Pan_EdgeDown.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pan_3.SuspendLayout()
        Me.Pan_2.SuspendLayout()
        Me.Pan_Top.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Pan_Middle.SuspendLayout()
        Me.OutputList.SuspendLayout()
        Me.SaveList.SuspendLayout()
        Me.SuspendLayout()
        '
        'LstV_AstReg
        '
        Me.LstV_AstReg.AllowDrop = True
        Me.LstV_AstReg.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.LstV_AstReg.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.AstNotAlloc, Me.AstReg, Me.AstNat})
        Me.LstV_AstReg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LstV_AstReg.ForeColor = System.Drawing.Color.Navy
        Me.LstV_AstReg.FullRowSelect = True
        Me.LstV_AstReg.GridLines = True
        Me.LstV_AstReg.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.LstV_AstReg.HideSelection = False
        Me.LstV_AstReg.Location = New System.Drawing.Point(726, 58)
        Me.LstV_AstReg.MultiSelect = False
        Me.LstV_AstReg.Name = "LstV_AstReg"
        Me.LstV_AstReg.Size = New System.Drawing.Size(209, 180)
        Me.LstV_AstReg.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.LstV_AstReg.TabIndex = 98
        Me.ToolTip1.SetToolTip(Me.LstV_AstReg, "Drag-and-Drop to a Judge or select both Judge" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "and Assistant and click [<-] button to allocate." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "You can enter the CJ's second Assista" & _
        "nt using" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the separate Key Personnel Registration form.")
        Me.LstV_AstReg.UseCompatibleStateImageBehavior = False
        Me.LstV_AstReg.View = System.Windows.Forms.View.Details
        '
        'AstNotAlloc
        '
        Me.AstNotAlloc.DisplayIndex = 1
        Me.AstNotAlloc.Text = "Assistants not allocated"
        Me.AstNotAlloc.Width = 144
        '
        'AstReg
        '
        Me.AstReg.DisplayIndex = 0
        Me.AstReg.Text = "Idx"
        Me.AstReg.Width = 0
        '
        'AstNat
        '
        Me.AstNat.Text = "NAT"
        Me.AstNat.Width = 44
        '
        'LstV_JdgReg
        '
        Me.LstV_JdgReg.AllowDrop = True
        Me.LstV_JdgReg.BackColor = System.Drawing.Color.LightYellow
        Me.LstV_JdgReg.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.JdgAvailable, Me.JdgNat, Me.JdgReg0})
        Me.LstV_JdgReg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LstV_JdgReg.ForeColor = System.Drawing.Color.Navy
        Me.LstV_JdgReg.FullRowSelect = True
        Me.LstV_JdgReg.GridLines = True
        Me.LstV_JdgReg.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.LstV_JdgReg.HideSelection = False
        Me.LstV_JdgReg.LabelWrap = False
        Me.LstV_JdgReg.Location = New System.Drawing.Point(6, 58)
        Me.LstV_JdgReg.MultiSelect = False
        Me.LstV_JdgReg.Name = "LstV_JdgReg"
        Me.LstV_JdgReg.Size = New System.Drawing.Size(199, 180)
        Me.LstV_JdgReg.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.LstV_JdgReg.TabIndex = 98
        Me.ToolTip1.SetToolTip(Me.LstV_JdgReg, "Drag-and-Drop or select and click" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the [>] button to allocate Judges")
        Me.LstV_JdgReg.UseCompatibleStateImageBehavior = False
        Me.LstV_JdgReg.View = System.Windows.Forms.View.Details
        '
        'JdgAvailable
        '
        Me.JdgAvailable.DisplayIndex = 1
        Me.JdgAvailable.Text = "Judges not allocated"
        Me.JdgAvailable.Width = 134
        '
        'JdgNat
        '
        Me.JdgNat.DisplayIndex = 2
        Me.JdgNat.Text = "NAT"
        Me.JdgNat.Width = 44
        '
        'JdgReg0
        '
        Me.JdgReg0.DisplayIndex = 0
        Me.JdgReg0.Text = "Idx"
        Me.JdgReg0.Width = 0
        '
        'Pan_MidSub
        '
        Me.Pan_MidSub.Controls.Add(Me.Btn_JdgAdd)
        Me.Pan_MidSub.Controls.Add(Me.Btn_JdgRemove)
        Me.Pan_MidSub.Controls.Add(Me.Btn_JdgUp)
        Me.Pan_MidSub.Controls.Add(Me.Btn_JdgDn)
        Me.Pan_MidSub.Controls.Add(Me.Btn_AddAsst)
        Me.Pan_MidSub.Controls.Add(Me.Btn_AstRemove)
        Me.Pan_MidSub.Controls.Add(Me.Btn_JdgNotAct)
        Me.Pan_MidSub.Controls.Add(Me.Label3)
        Me.Pan_MidSub.Controls.Add(Me.Label4)
        Me.Pan_MidSub.Controls.Add(Me.Btn_JdgAct)
        Me.Pan_MidSub.Controls.Add(Me.Btn_ClearList)
        Me.Pan_MidSub.Location = New System.Drawing.Point(2, 221)
        Me.Pan_MidSub.Name = "Pan_MidSub"
        Me.Pan_MidSub.Size = New System.Drawing.Size(933, 50)
        Me.Pan_MidSub.TabIndex = 538
        '
        'Btn_JdgAdd
        '
        Me.Btn_JdgAdd.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Btn_JdgAdd.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_JdgAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_JdgAdd.ForeColor = System.Drawing.Color.DarkBlue
        Me.Btn_JdgAdd.Image = CType(resources.GetObject("Btn_JdgAdd.Image"), System.Drawing.Image)
        Me.Btn_JdgAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Btn_JdgAdd.Location = New System.Drawing.Point(19, 21)
        Me.Btn_JdgAdd.Name = "Btn_JdgAdd"
        Me.Btn_JdgAdd.Size = New System.Drawing.Size(166, 22)
        Me.Btn_JdgAdd.TabIndex = 100
        Me.Btn_JdgAdd.Text = "Add selected Judge to Panel"
        Me.Btn_JdgAdd.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.Btn_JdgAdd, "Allocate the selected Judge" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to work in this sequence")
        Me.Btn_JdgAdd.UseVisualStyleBackColor = True
        '
        'Btn_JdgRemove
        '
        Me.Btn_JdgRemove.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_JdgRemove.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_JdgRemove.ForeColor = System.Drawing.Color.DarkRed
        Me.Btn_JdgRemove.Image = CType(resources.GetObject("Btn_JdgRemove.Image"), System.Drawing.Image)
        Me.Btn_JdgRemove.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Btn_JdgRemove.Location = New System.Drawing.Point(211, 12)
        Me.Btn_JdgRemove.Name = "Btn_JdgRemove"
        Me.Btn_JdgRemove.Size = New System.Drawing.Size(73, 36)
        Me.Btn_JdgRemove.TabIndex = 101
        Me.Btn_JdgRemove.Text = "Remove " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "one Judge"
        Me.Btn_JdgRemove.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Btn_JdgRemove, "Remove the selected Judge" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "from working in this sequence")
        Me.Btn_JdgRemove.UseVisualStyleBackColor = True
        '
        'Btn_JdgUp
        '
        Me.Btn_JdgUp.BackgroundImage = CType(resources.GetObject("Btn_JdgUp.BackgroundImage"), System.Drawing.Image)
        Me.Btn_JdgUp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Btn_JdgUp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_JdgUp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_JdgUp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn_JdgUp.Location = New System.Drawing.Point(326, 23)
        Me.Btn_JdgUp.Name = "Btn_JdgUp"
        Me.Btn_JdgUp.Size = New System.Drawing.Size(23, 23)
        Me.Btn_JdgUp.TabIndex = 105
        Me.Btn_JdgUp.Text = " "
        Me.ToolTip1.SetToolTip(Me.Btn_JdgUp, "Move the selected Judge UP" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "one place in the allocation list")
        Me.Btn_JdgUp.UseVisualStyleBackColor = True
        '
        'Btn_JdgDn
        '
        Me.Btn_JdgDn.BackgroundImage = CType(resources.GetObject("Btn_JdgDn.BackgroundImage"), System.Drawing.Image)
        Me.Btn_JdgDn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Btn_JdgDn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_JdgDn.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_JdgDn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn_JdgDn.Location = New System.Drawing.Point(303, 23)
        Me.Btn_JdgDn.Name = "Btn_JdgDn"
        Me.Btn_JdgDn.Size = New System.Drawing.Size(23, 23)
        Me.Btn_JdgDn.TabIndex = 108
        Me.Btn_JdgDn.Text = " "
        Me.ToolTip1.SetToolTip(Me.Btn_JdgDn, "Move the selected Judge DOWN" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "one place in the allocation list")
        Me.Btn_JdgDn.UseVisualStyleBackColor = True
        '
        'Btn_AddAsst
        '
        Me.Btn_AddAsst.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Btn_AddAsst.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_AddAsst.ForeColor = System.Drawing.Color.DarkBlue
        Me.Btn_AddAsst.Image = CType(resources.GetObject("Btn_AddAsst.Image"), System.Drawing.Image)
        Me.Btn_AddAsst.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_AddAsst.Location = New System.Drawing.Point(738, 21)
        Me.Btn_AddAsst.Name = "Btn_AddAsst"
        Me.Btn_AddAsst.Size = New System.Drawing.Size(180, 22)
        Me.Btn_AddAsst.TabIndex = 206
        Me.Btn_AddAsst.Text = "Add Assistant to selected Judge"
        Me.Btn_AddAsst.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Btn_AddAsst, "Allocate the selected Assistant" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to work with the selected Judge")
        Me.Btn_AddAsst.UseVisualStyleBackColor = True
        '
        'Btn_AstRemove
        '
        Me.Btn_AstRemove.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_AstRemove.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_AstRemove.ForeColor = System.Drawing.Color.DarkRed
        Me.Btn_AstRemove.Image = CType(resources.GetObject("Btn_AstRemove.Image"), System.Drawing.Image)
        Me.Btn_AstRemove.ImageAlign = System.Drawing.ContentAlignment.TopRight
        Me.Btn_AstRemove.Location = New System.Drawing.Point(637, 11)
        Me.Btn_AstRemove.Name = "Btn_AstRemove"
        Me.Btn_AstRemove.Size = New System.Drawing.Size(79, 35)
        Me.Btn_AstRemove.TabIndex = 207
        Me.Btn_AstRemove.Text = "  Remove   " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "one Assistant"
        Me.Btn_AstRemove.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.Btn_AstRemove, "Remove the selected Assistant" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "from working with this Judge")
        Me.Btn_AstRemove.UseVisualStyleBackColor = True
        '
        'Btn_JdgNotAct
        '
        Me.Btn_JdgNotAct.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Btn_JdgNotAct.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_JdgNotAct.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_JdgNotAct.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn_JdgNotAct.Location = New System.Drawing.Point(425, 23)
        Me.Btn_JdgNotAct.Name = "Btn_JdgNotAct"
        Me.Btn_JdgNotAct.Size = New System.Drawing.Size(65, 23)
        Me.Btn_JdgNotAct.TabIndex = 106
        Me.Btn_JdgNotAct.Text = " N/scoring"
        Me.ToolTip1.SetToolTip(Me.Btn_JdgNotAct, "Set the selected Judge to" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "non-scoring status in this sequence")
        Me.Btn_JdgNotAct.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label3.Location = New System.Drawing.Point(299, 6)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(57, 12)
        Me.Label3.TabIndex = 102
        Me.Label3.Text = "Move Judge"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label4.Location = New System.Drawing.Point(381, 7)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(92, 12)
        Me.Label4.TabIndex = 104
        Me.Label4.Text = "Change Judge status"
        '
        'Btn_JdgAct
        '
        Me.Btn_JdgAct.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Btn_JdgAct.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_JdgAct.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_JdgAct.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn_JdgAct.Location = New System.Drawing.Point(368, 23)
        Me.Btn_JdgAct.Name = "Btn_JdgAct"
        Me.Btn_JdgAct.Size = New System.Drawing.Size(55, 23)
        Me.Btn_JdgAct.TabIndex = 107
        Me.Btn_JdgAct.Text = " Scoring"
        Me.ToolTip1.SetToolTip(Me.Btn_JdgAct, "Set the selected Judge to" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "scoring status in this sequence")
        Me.Btn_JdgAct.UseVisualStyleBackColor = True
        '
        'Btn_ClearList
        '
        Me.Btn_ClearList.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_ClearList.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_ClearList.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_ClearList.ForeColor = System.Drawing.Color.DarkRed
        Me.Btn_ClearList.Image = CType(resources.GetObject("Btn_ClearList.Image"), System.Drawing.Image)
        Me.Btn_ClearList.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_ClearList.Location = New System.Drawing.Point(514, 12)
        Me.Btn_ClearList.Name = "Btn_ClearList"
        Me.Btn_ClearList.Size = New System.Drawing.Size(103, 35)
        Me.Btn_ClearList.TabIndex = 109
        Me.Btn_ClearList.Text = "Clear all Judges and Assistants"
        Me.Btn_ClearList.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Btn_ClearList, "Remove all Judges and Assistants" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "from the working list for this sequence")
        Me.Btn_ClearList.UseVisualStyleBackColor = True
        '
        'LstV_JdgSeq
        '
        Me.LstV_JdgSeq.AllowDrop = True
        Me.LstV_JdgSeq.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LstV_JdgSeq.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.JdgRegNo, Me.JdgCpbNum, Me.JdgName, Me.JdgNation, Me.JdgStatus, Me.AstRegNo, Me.AsstName, Me.AstNation})
        Me.LstV_JdgSeq.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LstV_JdgSeq.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LstV_JdgSeq.FullRowSelect = True
        Me.LstV_JdgSeq.GridLines = True
        Me.LstV_JdgSeq.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.LstV_JdgSeq.HideSelection = False
        Me.LstV_JdgSeq.Location = New System.Drawing.Point(213, 58)
        Me.LstV_JdgSeq.MultiSelect = False
        Me.LstV_JdgSeq.Name = "LstV_JdgSeq"
        Me.LstV_JdgSeq.Size = New System.Drawing.Size(505, 163)
        Me.LstV_JdgSeq.TabIndex = 99
        Me.ToolTip1.SetToolTip(Me.LstV_JdgSeq, "Drag-and-Drop to reposition, or to return the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Judge and Assistant to their un-allocated li" & _
        "sts." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "You can enter the CJ's second Assistant using" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the separat" & _
        "e Key Personnel Registration form.")
        Me.LstV_JdgSeq.UseCompatibleStateImageBehavior = False
        Me.LstV_JdgSeq.View = System.Windows.Forms.View.Details
        '
        'JdgRegNo
        '
        Me.JdgRegNo.Text = "Idx"
        Me.JdgRegNo.Width = 0
        '
        'JdgCpbNum
        '
        Me.JdgCpbNum.Text = "Judge Nº"
        Me.JdgCpbNum.Width = 58
        '
        'JdgName
        '
        Me.JdgName.Text = "Judges name"
        Me.JdgName.Width = 144
        '
        'JdgNation
        '
        Me.JdgNation.Text = "NAT"
        Me.JdgNation.Width = 44
        '
        'JdgStatus
        '
        Me.JdgStatus.Text = "Status"
        Me.JdgStatus.Width = 64
        '
        'AstRegNo
        '
        Me.AstRegNo.Text = "№"
        Me.AstRegNo.Width = 0
        '
        'AsstName
        '
        Me.AsstName.Text = "Assistants name"
        Me.AsstName.Width = 129
        '
        'AstNation
        '
        Me.AstNation.Text = "NAT"
        Me.AstNation.Width = 44
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(217, 34)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(184, 15)
        Me.Label1.TabIndex = 78
        Me.Label1.Text = "Judging Panel for this Sequence"
        '
        'Lab_ConCJscoring
        '
        Me.Lab_ConCJscoring.AutoSize = True
        Me.Lab_ConCJscoring.BackColor = System.Drawing.Color.Transparent
        Me.Lab_ConCJscoring.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lab_ConCJscoring.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_ConCJscoring.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_ConCJscoring.Location = New System.Drawing.Point(282, 5)
        Me.Lab_ConCJscoring.Name = "Lab_ConCJscoring"
        Me.Lab_ConCJscoring.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lab_ConCJscoring.Size = New System.Drawing.Size(88, 12)
        Me.Lab_ConCJscoring.TabIndex = 76
        Me.Lab_ConCJscoring.Text = "(Non-scoring Judge)"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(11, 4)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(105, 13)
        Me.Label5.TabIndex = 78
        Me.Label5.Text = "Contest Chief Judge:"
        '
        'Lab_ContestCJ
        '
        Me.Lab_ContestCJ.AutoSize = True
        Me.Lab_ContestCJ.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_ContestCJ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_ContestCJ.Location = New System.Drawing.Point(114, 4)
        Me.Lab_ContestCJ.Name = "Lab_ContestCJ"
        Me.Lab_ContestCJ.Size = New System.Drawing.Size(97, 13)
        Me.Lab_ContestCJ.TabIndex = 79
        Me.Lab_ContestCJ.Text = "[name from CntFile]"
        '
        'Lab_AltCJ
        '
        Me.Lab_AltCJ.AutoSize = True
        Me.Lab_AltCJ.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_AltCJ.ForeColor = System.Drawing.Color.MediumBlue
        Me.Lab_AltCJ.Location = New System.Drawing.Point(187, 36)
        Me.Lab_AltCJ.Name = "Lab_AltCJ"
        Me.Lab_AltCJ.Size = New System.Drawing.Size(72, 15)
        Me.Lab_AltCJ.TabIndex = 114
        Me.Lab_AltCJ.Text = "[set by prog]"
        '
        'Btn_AltCJclear
        '
        Me.Btn_AltCJclear.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_AltCJclear.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_AltCJclear.ForeColor = System.Drawing.Color.DarkRed
        Me.Btn_AltCJclear.Location = New System.Drawing.Point(91, 29)
        Me.Btn_AltCJclear.Name = "Btn_AltCJclear"
        Me.Btn_AltCJclear.Size = New System.Drawing.Size(92, 34)
        Me.Btn_AltCJclear.TabIndex = 115
        Me.Btn_AltCJclear.Text = "Clear alternative" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Chief Judge"
        Me.ToolTip1.SetToolTip(Me.Btn_AltCJclear, "Clear any alternative Chief Judge set for this sequence")
        Me.Btn_AltCJclear.UseVisualStyleBackColor = True
        '
        'Btn_AltCJset
        '
        Me.Btn_AltCJset.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_AltCJset.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_AltCJset.ForeColor = System.Drawing.Color.MediumBlue
        Me.Btn_AltCJset.Location = New System.Drawing.Point(6, 29)
        Me.Btn_AltCJset.Name = "Btn_AltCJset"
        Me.Btn_AltCJset.Size = New System.Drawing.Size(83, 34)
        Me.Btn_AltCJset.TabIndex = 115
        Me.Btn_AltCJset.Text = "Set alternative" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Chief Judge"
        Me.ToolTip1.SetToolTip(Me.Btn_AltCJset, "Set the selected Judge as the alternative" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Chief Judge for this sequence only")
        Me.Btn_AltCJset.UseVisualStyleBackColor = True
        '
        'LblSeqCopied_2
        '
        Me.LblSeqCopied_2.AutoSize = True
        Me.LblSeqCopied_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSeqCopied_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblSeqCopied_2.Location = New System.Drawing.Point(93, 39)
        Me.LblSeqCopied_2.Name = "LblSeqCopied_2"
        Me.LblSeqCopied_2.Size = New System.Drawing.Size(185, 13)
        Me.LblSeqCopied_2.TabIndex = 80
        Me.LblSeqCopied_2.Text = "The one in the Sequence Combo Box"
        '
        'LblSeqCopied_1
        '
        Me.LblSeqCopied_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblSeqCopied_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblSeqCopied_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSeqCopied_1.ForeColor = System.Drawing.Color.DarkBlue
        Me.LblSeqCopied_1.Location = New System.Drawing.Point(377, 33)
        Me.LblSeqCopied_1.Name = "LblSeqCopied_1"
        Me.LblSeqCopied_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblSeqCopied_1.Size = New System.Drawing.Size(81, 27)
        Me.LblSeqCopied_1.TabIndex = 76
        Me.LblSeqCopied_1.Text = "sequence copied"
        Me.LblSeqCopied_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Btn_PasteJudges
        '
        Me.Btn_PasteJudges.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_PasteJudges.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_PasteJudges.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Btn_PasteJudges.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_PasteJudges.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn_PasteJudges.Location = New System.Drawing.Point(51, 30)
        Me.Btn_PasteJudges.Name = "Btn_PasteJudges"
        Me.Btn_PasteJudges.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Btn_PasteJudges.Size = New System.Drawing.Size(42, 33)
        Me.Btn_PasteJudges.TabIndex = 73
        Me.Btn_PasteJudges.Text = "Paste" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Panel"
        Me.ToolTip1.SetToolTip(Me.Btn_PasteJudges, "Paste the copied Judge allocation list into this sequence")
        Me.Btn_PasteJudges.UseVisualStyleBackColor = False
        '
        'Btn_CopyJudges
        '
        Me.Btn_CopyJudges.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_CopyJudges.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_CopyJudges.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Btn_CopyJudges.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_CopyJudges.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn_CopyJudges.Location = New System.Drawing.Point(6, 30)
        Me.Btn_CopyJudges.Name = "Btn_CopyJudges"
        Me.Btn_CopyJudges.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Btn_CopyJudges.Size = New System.Drawing.Size(42, 33)
        Me.Btn_CopyJudges.TabIndex = 72
        Me.Btn_CopyJudges.Text = " Copy" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Panel"
        Me.ToolTip1.SetToolTip(Me.Btn_CopyJudges, "Copy the above Judge allocation list")
        Me.Btn_CopyJudges.UseVisualStyleBackColor = False
        '
        'Lab_FPsetDesc
        '
        Me.Lab_FPsetDesc.BackColor = System.Drawing.Color.Transparent
        Me.Lab_FPsetDesc.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lab_FPsetDesc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_FPsetDesc.ForeColor = System.Drawing.Color.Navy
        Me.Lab_FPsetDesc.Location = New System.Drawing.Point(335, 30)
        Me.Lab_FPsetDesc.Name = "Lab_FPsetDesc"
        Me.Lab_FPsetDesc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lab_FPsetDesc.Size = New System.Drawing.Size(603, 40)
        Me.Lab_FPsetDesc.TabIndex = 71
        Me.Lab_FPsetDesc.Text = "FairPlay type etc." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "viz. .... This sequence must have" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "a scoring Chie" & _
        "f Judge etc."
        Me.Lab_FPsetDesc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ComboSeq
        '
        Me.ComboSeq.BackColor = System.Drawing.Color.Honeydew
        Me.ComboSeq.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboSeq.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboSeq.DropDownWidth = 260
        Me.ComboSeq.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboSeq.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboSeq.Location = New System.Drawing.Point(8, 43)
        Me.ComboSeq.MaxDropDownItems = 15
        Me.ComboSeq.Name = "ComboSeq"
        Me.ComboSeq.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboSeq.Size = New System.Drawing.Size(294, 21)
        Me.ComboSeq.TabIndex = 75
        Me.ToolTip1.SetToolTip(Me.ComboSeq, "Select the target sequence to" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "allocate Judges and Assistants")
        '
        'Btn_AllocateAll
        '
        Me.Btn_AllocateAll.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_AllocateAll.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_AllocateAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_AllocateAll.ForeColor = System.Drawing.Color.DarkBlue
        Me.Btn_AllocateAll.Image = CType(resources.GetObject("Btn_AllocateAll.Image"), System.Drawing.Image)
        Me.Btn_AllocateAll.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Btn_AllocateAll.Location = New System.Drawing.Point(6, 29)
        Me.Btn_AllocateAll.Name = "Btn_AllocateAll"
        Me.Btn_AllocateAll.Size = New System.Drawing.Size(143, 23)
        Me.Btn_AllocateAll.TabIndex = 117
        Me.Btn_AllocateAll.Text = "Add all Judges to Panel"
        Me.Btn_AllocateAll.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.Btn_AllocateAll, "Allocate all Judges to" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "work in this sequence")
        Me.Btn_AllocateAll.UseVisualStyleBackColor = True
        '
        'Btn_ClearSelections
        '
        Me.Btn_ClearSelections.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_ClearSelections.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_ClearSelections.ForeColor = System.Drawing.Color.DarkRed
        Me.Btn_ClearSelections.Image = CType(resources.GetObject("Btn_ClearSelections.Image"), System.Drawing.Image)
        Me.Btn_ClearSelections.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_ClearSelections.Location = New System.Drawing.Point(822, 29)
        Me.Btn_ClearSelections.Name = "Btn_ClearSelections"
        Me.Btn_ClearSelections.Size = New System.Drawing.Size(114, 23)
        Me.Btn_ClearSelections.TabIndex = 210
        Me.Btn_ClearSelections.Text = "Clear all selections"
        Me.Btn_ClearSelections.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Btn_ClearSelections, "De-selects all highlighted items")
        Me.Btn_ClearSelections.UseVisualStyleBackColor = True
        '
        'Pbx_Lock
        '
        Me.Pbx_Lock.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Pbx_Lock.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Pbx_Lock.Location = New System.Drawing.Point(306, 42)
        Me.Pbx_Lock.Name = "Pbx_Lock"
        Me.Pbx_Lock.Size = New System.Drawing.Size(23, 23)
        Me.Pbx_Lock.TabIndex = 575
        Me.Pbx_Lock.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Pbx_Lock, "Change sequence" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Lock/Unlock state")
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.BackColor = System.Drawing.Color.Honeydew
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStrip_Preview, Me.ToolStrip_Print, Me.ToolStrip_PrintDialog, Me.ToolStripLogo, Me.PrintPageSizeAndMargins, Me.ToolStripMenuItemCSV, Me.ToolStripSeparator6, Me.ToolStrip_Flags, Me.ToolStrip_FAIflags, Me.Toolstrip_Highlight, Me.ToolStrip_MemChapt, Me.ToolStripSeparator1, Me.ToolStripSeqLocking, Me.UserOptions, Me.InstructionsForThisForm})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.ShowImageMargin = False
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(238, 302)
        '
        'ToolStrip_Preview
        '
        Me.ToolStrip_Preview.Name = "ToolStrip_Preview"
        Me.ToolStrip_Preview.Size = New System.Drawing.Size(237, 22)
        Me.ToolStrip_Preview.Text = "Preview                               Ctrl + W"
        '
        'ToolStrip_Print
        '
        Me.ToolStrip_Print.Name = "ToolStrip_Print"
        Me.ToolStrip_Print.Size = New System.Drawing.Size(237, 22)
        Me.ToolStrip_Print.Text = "Print                                     Ctrl + P"
        '
        'ToolStrip_PrintDialog
        '
        Me.ToolStrip_PrintDialog.Name = "ToolStrip_PrintDialog"
        Me.ToolStrip_PrintDialog.Size = New System.Drawing.Size(237, 22)
        Me.ToolStrip_PrintDialog.Text = "Print dialog                          Ctrl + D"
        '
        'ToolStripLogo
        '
        Me.ToolStripLogo.Name = "ToolStripLogo"
        Me.ToolStripLogo.Size = New System.Drawing.Size(237, 22)
        Me.ToolStripLogo.Text = "Logo control"
        '
        'PrintPageSizeAndMargins
        '
        Me.PrintPageSizeAndMargins.Name = "PrintPageSizeAndMargins"
        Me.PrintPageSizeAndMargins.Size = New System.Drawing.Size(237, 22)
        Me.PrintPageSizeAndMargins.Text = "Print page size and margins"
        '
        'ToolStripMenuItemCSV
        '
        Me.ToolStripMenuItemCSV.Name = "ToolStripMenuItemCSV"
        Me.ToolStripMenuItemCSV.Size = New System.Drawing.Size(237, 22)
        Me.ToolStripMenuItemCSV.Text = "CSV file for use in Excel etc."
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(234, 6)
        '
        'ToolStrip_Flags
        '
        Me.ToolStrip_Flags.Name = "ToolStrip_Flags"
        Me.ToolStrip_Flags.Size = New System.Drawing.Size(237, 22)
        Me.ToolStrip_Flags.Text = "National flags on - click to turn off"
        '
        'ToolStrip_FAIflags
        '
        Me.ToolStrip_FAIflags.Name = "ToolStrip_FAIflags"
        Me.ToolStrip_FAIflags.Size = New System.Drawing.Size(237, 22)
        Me.ToolStrip_FAIflags.Text = "Display FAI flag for all CIVA Officials"
        '
        'Toolstrip_Highlight
        '
        Me.Toolstrip_Highlight.Name = "Toolstrip_Highlight"
        Me.Toolstrip_Highlight.Size = New System.Drawing.Size(237, 22)
        Me.Toolstrip_Highlight.Text = "Print highlighter on - click to turn off"
        '
        'ToolStrip_MemChapt
        '
        Me.ToolStrip_MemChapt.Name = "ToolStrip_MemChapt"
        Me.ToolStrip_MemChapt.Size = New System.Drawing.Size(237, 22)
        Me.ToolStrip_MemChapt.Text = "Print Mem/Chapters on - click to turn off"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(234, 6)
        '
        'ToolStripSeqLocking
        '
        Me.ToolStripSeqLocking.Name = "ToolStripSeqLocking"
        Me.ToolStripSeqLocking.Size = New System.Drawing.Size(237, 22)
        Me.ToolStripSeqLocking.Text = "Lock or Unlock Sequences"
        '
        'UserOptions
        '
        Me.UserOptions.Name = "UserOptions"
        Me.UserOptions.Size = New System.Drawing.Size(237, 22)
        Me.UserOptions.Text = "Contest settings and defaults"
        '
        'InstructionsForThisForm
        '
        Me.InstructionsForThisForm.Name = "InstructionsForThisForm"
        Me.InstructionsForThisForm.Size = New System.Drawing.Size(237, 22)
        Me.InstructionsForThisForm.Text = "Instructions for this form"
        '
        'Lab_SeqStyle
        '
        Me.Lab_SeqStyle.AutoSize = True
        Me.Lab_SeqStyle.BackColor = System.Drawing.Color.Transparent
        Me.Lab_SeqStyle.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lab_SeqStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_SeqStyle.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_SeqStyle.Location = New System.Drawing.Point(3, 65)
        Me.Lab_SeqStyle.Name = "Lab_SeqStyle"
        Me.Lab_SeqStyle.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lab_SeqStyle.Size = New System.Drawing.Size(207, 12)
        Me.Lab_SeqStyle.TabIndex = 538
        Me.Lab_SeqStyle.Text = "Sequence type and FP setting - text set in code ..."
        Me.Lab_SeqStyle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.MenuStrip1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UtilitiesToolStripMenuItem, Me.OutputToolStripMenuItem, Me.Menu_Info})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(955, 28)
        Me.MenuStrip1.TabIndex = 535
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'UtilitiesToolStripMenuItem
        '
        Me.UtilitiesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_Locking, Me.Menu_TitleEdit, Me.Menu_Defaults})
        Me.UtilitiesToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UtilitiesToolStripMenuItem.Image = My.Resources.Resources.menu_toolbox1
        Me.UtilitiesToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.UtilitiesToolStripMenuItem.Name = "UtilitiesToolStripMenuItem"
        Me.UtilitiesToolStripMenuItem.Size = New System.Drawing.Size(75, 24)
        Me.UtilitiesToolStripMenuItem.Text = " Toolbox"
        '
        'Menu_Locking
        '
        Me.Menu_Locking.Image = CType(resources.GetObject("Menu_Locking.Image"), System.Drawing.Image)
        Me.Menu_Locking.Name = "Menu_Locking"
        Me.Menu_Locking.Size = New System.Drawing.Size(260, 22)
        Me.Menu_Locking.Text = "Lock or Unlock Sequences"
        '
        'Menu_TitleEdit
        '
        Me.Menu_TitleEdit.Name = "Menu_TitleEdit"
        Me.Menu_TitleEdit.Size = New System.Drawing.Size(260, 22)
        Me.Menu_TitleEdit.Text = "Output title editing (set in code)"
        '
        'Menu_Defaults
        '
        Me.Menu_Defaults.Image = CType(resources.GetObject("Menu_Defaults.Image"), System.Drawing.Image)
        Me.Menu_Defaults.Name = "Menu_Defaults"
        Me.Menu_Defaults.Size = New System.Drawing.Size(260, 22)
        Me.Menu_Defaults.Text = "Settings and Defaults in this Contest file"
        '
        'OutputToolStripMenuItem
        '
        Me.OutputToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_Preview, Me.Menu_Print, Me.Menu_PrintDialog, Me.ToolStripSeparator5, Me.Menu_CSV, Me.Menu_Logo, Me.Menu_Margins, Me.ToolStripSeparator8, Me.Menu_Flags, Me.Menu_FAIflags, Me.Menu_Highlight, Me.Menu_MemChap})
        Me.OutputToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OutputToolStripMenuItem.Image = My.Resources.Resources.menu_output2
        Me.OutputToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.OutputToolStripMenuItem.Name = "OutputToolStripMenuItem"
        Me.OutputToolStripMenuItem.Size = New System.Drawing.Size(65, 24)
        Me.OutputToolStripMenuItem.Text = " Output"
        '
        'Menu_Preview
        '
        Me.Menu_Preview.Image = CType(resources.GetObject("Menu_Preview.Image"), System.Drawing.Image)
        Me.Menu_Preview.Name = "Menu_Preview"
        Me.Menu_Preview.Size = New System.Drawing.Size(262, 22)
        Me.Menu_Preview.Text = "Preview                               Ctrl + W"
        '
        'Menu_Print
        '
        Me.Menu_Print.Image = CType(resources.GetObject("Menu_Print.Image"), System.Drawing.Image)
        Me.Menu_Print.Name = "Menu_Print"
        Me.Menu_Print.Size = New System.Drawing.Size(262, 22)
        Me.Menu_Print.Text = "Print                                     Ctrl + P"
        '
        'Menu_PrintDialog
        '
        Me.Menu_PrintDialog.Image = CType(resources.GetObject("Menu_PrintDialog.Image"), System.Drawing.Image)
        Me.Menu_PrintDialog.Name = "Menu_PrintDialog"
        Me.Menu_PrintDialog.Size = New System.Drawing.Size(262, 22)
        Me.Menu_PrintDialog.Text = "Print dialog                           Ctrl + D"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(259, 6)
        '
        'Menu_CSV
        '
        Me.Menu_CSV.Image = CType(resources.GetObject("Menu_CSV.Image"), System.Drawing.Image)
        Me.Menu_CSV.Name = "Menu_CSV"
        Me.Menu_CSV.Size = New System.Drawing.Size(262, 22)
        Me.Menu_CSV.Text = "Make a CSV file for use in Excel etc."
        '
        'Menu_Logo
        '
        Me.Menu_Logo.Image = CType(resources.GetObject("Menu_Logo.Image"), System.Drawing.Image)
        Me.Menu_Logo.Name = "Menu_Logo"
        Me.Menu_Logo.Size = New System.Drawing.Size(262, 22)
        Me.Menu_Logo.Text = "Logo control"
        '
        'Menu_Margins
        '
        Me.Menu_Margins.Image = CType(resources.GetObject("Menu_Margins.Image"), System.Drawing.Image)
        Me.Menu_Margins.Name = "Menu_Margins"
        Me.Menu_Margins.Size = New System.Drawing.Size(262, 22)
        Me.Menu_Margins.Text = "Print page size and margins"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(259, 6)
        '
        'Menu_Flags
        '
        Me.Menu_Flags.Name = "Menu_Flags"
        Me.Menu_Flags.Size = New System.Drawing.Size(262, 22)
        Me.Menu_Flags.Text = "National flags on - click to turn off"
        '
        'Menu_FAIflags
        '
        Me.Menu_FAIflags.Name = "Menu_FAIflags"
        Me.Menu_FAIflags.Size = New System.Drawing.Size(262, 22)
        Me.Menu_FAIflags.Text = "Display FAI flag for all CIVA Officials"
        '
        'Menu_Highlight
        '
        Me.Menu_Highlight.Name = "Menu_Highlight"
        Me.Menu_Highlight.Size = New System.Drawing.Size(262, 22)
        Me.Menu_Highlight.Text = "Print highlighter on - click to turn off"
        '
        'Menu_MemChap
        '
        Me.Menu_MemChap.Name = "Menu_MemChap"
        Me.Menu_MemChap.Size = New System.Drawing.Size(262, 22)
        Me.Menu_MemChap.Text = "Print Mem/Chapters on - click to turn off"
        '
        'Menu_Info
        '
        Me.Menu_Info.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_instructions, Me.Menu_scoringCJ})
        Me.Menu_Info.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Menu_Info.Image = My.Resources.Resources.menu_help1
        Me.Menu_Info.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Menu_Info.Name = "Menu_Info"
        Me.Menu_Info.Size = New System.Drawing.Size(61, 24)
        Me.Menu_Info.Text = "Help"
        '
        'Menu_instructions
        '
        Me.Menu_instructions.Name = "Menu_instructions"
        Me.Menu_instructions.Size = New System.Drawing.Size(241, 22)
        Me.Menu_instructions.Text = "Instructions for this form"
        '
        'Menu_scoringCJ
        '
        Me.Menu_scoringCJ.Name = "Menu_scoringCJ"
        Me.Menu_scoringCJ.Size = New System.Drawing.Size(241, 22)
        Me.Menu_scoringCJ.Text = "Scoring or Non-scoring Chief Judge"
        '
        'Pan_Bottom
        '
        Me.Pan_Bottom.Controls.Add(Me.Pan_EdgeDown)
        Me.Pan_Bottom.Controls.Add(Me.Btn_Output)
        Me.Pan_Bottom.Controls.Add(Me.Btn_CloseForm)
        Me.Pan_Bottom.Controls.Add(Me.Pan_3)
        Me.Pan_Bottom.Controls.Add(Me.Pan_2)
        Me.Pan_Bottom.Controls.Add(Me.Lab_ConCJscoring)
        Me.Pan_Bottom.Controls.Add(Me.Label5)
        Me.Pan_Bottom.Controls.Add(Me.Lab_ContestCJ)
        Me.Pan_Bottom.Location = New System.Drawing.Point(0, 409)
        Me.Pan_Bottom.Name = "Pan_Bottom"
        Me.Pan_Bottom.Size = New System.Drawing.Size(954, 127)
        Me.Pan_Bottom.TabIndex = 537
        '
        'Pan_EdgeDown
        '
        Me.Pan_EdgeDown.Controls.Add(Me.PictureBox1)
        Me.Pan_EdgeDown.Controls.Add(Me.Label8)
        Me.Pan_EdgeDown.Controls.Add(Me.Lab_HeightExt)
        Me.Pan_EdgeDown.Location = New System.Drawing.Point(746, 107)
        Me.Pan_EdgeDown.Name = "Pan_EdgeDown"
        Me.Pan_EdgeDown.Size = New System.Drawing.Size(158, 20)
        Me.Pan_EdgeDown.TabIndex = 576
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.InitialImage = Nothing
        Me.PictureBox1.Location = New System.Drawing.Point(49, 5)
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
        Me.Label8.Location = New System.Drawing.Point(2, 4)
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
        Me.Lab_HeightExt.Location = New System.Drawing.Point(61, 4)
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
        Me.Btn_Output.Location = New System.Drawing.Point(132, 97)
        Me.Btn_Output.Name = "Btn_Output"
        Me.Btn_Output.Size = New System.Drawing.Size(91, 23)
        Me.Btn_Output.TabIndex = 574
        Me.Btn_Output.Text = "     Output ..."
        Me.Btn_Output.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_Output.UseVisualStyleBackColor = True
        '
        'Btn_CloseForm
        '
        Me.Btn_CloseForm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn_CloseForm.Image = CType(resources.GetObject("Btn_CloseForm.Image"), System.Drawing.Image)
        Me.Btn_CloseForm.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_CloseForm.Location = New System.Drawing.Point(6, 97)
        Me.Btn_CloseForm.Name = "Btn_CloseForm"
        Me.Btn_CloseForm.Size = New System.Drawing.Size(119, 23)
        Me.Btn_CloseForm.TabIndex = 573
        Me.Btn_CloseForm.Text = "Save • Stay / Exit"
        Me.Btn_CloseForm.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Btn_CloseForm.UseVisualStyleBackColor = True
        '
        'Pan_3
        '
        Me.Pan_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Pan_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pan_3.Controls.Add(Me.LblSeqCopied_2)
        Me.Pan_3.Controls.Add(Me.HdrStrip_8)
        Me.Pan_3.Controls.Add(Me.LblSeqCopied_1)
        Me.Pan_3.Controls.Add(Me.Btn_CopyJudges)
        Me.Pan_3.Controls.Add(Me.Btn_PasteJudges)
        Me.Pan_3.Location = New System.Drawing.Point(482, 20)
        Me.Pan_3.Name = "Pan_3"
        Me.Pan_3.Size = New System.Drawing.Size(468, 71)
        Me.Pan_3.TabIndex = 540
        '
        'HdrStrip_8
        '
        Me.HdrStrip_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HdrStrip_8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HdrStrip_8.ForeColor = System.Drawing.Color.White
        Me.HdrStrip_8.Location = New System.Drawing.Point(-4, 0)
        Me.HdrStrip_8.Name = "HdrStrip_8"
        Me.HdrStrip_8.Size = New System.Drawing.Size(472, 23)
        Me.HdrStrip_8.TabIndex = 545
        Me.HdrStrip_8.Text = "  Copy / Paste allocated Judges and Assistants between sequences:"
        Me.HdrStrip_8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Pan_2
        '
        Me.Pan_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Pan_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pan_2.Controls.Add(Me.Lab_AltCJ)
        Me.Pan_2.Controls.Add(Me.HdrStrip_7)
        Me.Pan_2.Controls.Add(Me.Btn_AltCJset)
        Me.Pan_2.Controls.Add(Me.Btn_AltCJclear)
        Me.Pan_2.Location = New System.Drawing.Point(6, 20)
        Me.Pan_2.Name = "Pan_2"
        Me.Pan_2.Size = New System.Drawing.Size(469, 71)
        Me.Pan_2.TabIndex = 540
        '
        'HdrStrip_7
        '
        Me.HdrStrip_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HdrStrip_7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HdrStrip_7.ForeColor = System.Drawing.Color.White
        Me.HdrStrip_7.Location = New System.Drawing.Point(-4, 0)
        Me.HdrStrip_7.Name = "HdrStrip_7"
        Me.HdrStrip_7.Size = New System.Drawing.Size(472, 23)
        Me.HdrStrip_7.TabIndex = 545
        Me.HdrStrip_7.Text = "  Set or Remove an alternative Chief Judge for this sequence only:"
        Me.HdrStrip_7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Pan_Top
        '
        Me.Pan_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Pan_Top.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pan_Top.Controls.Add(Me.Label7)
        Me.Pan_Top.Controls.Add(Me.Pbx_Lock)
        Me.Pan_Top.Controls.Add(Me.HdrStrip_2)
        Me.Pan_Top.Controls.Add(Me.ComboSeq)
        Me.Pan_Top.Controls.Add(Me.Label6)
        Me.Pan_Top.Controls.Add(Me.Panel4)
        Me.Pan_Top.Controls.Add(Me.Label2)
        Me.Pan_Top.Controls.Add(Me.Lab_SeqStyle)
        Me.Pan_Top.Controls.Add(Me.Lab_FPsetDesc)
        Me.Pan_Top.Location = New System.Drawing.Point(6, 33)
        Me.Pan_Top.Name = "Pan_Top"
        Me.Pan_Top.Size = New System.Drawing.Size(944, 82)
        Me.Pan_Top.TabIndex = 538
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label7.Location = New System.Drawing.Point(301, 28)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(32, 12)
        Me.Label7.TabIndex = 576
        Me.Label7.Text = "Status"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HdrStrip_2
        '
        Me.HdrStrip_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HdrStrip_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HdrStrip_2.ForeColor = System.Drawing.Color.White
        Me.HdrStrip_2.Location = New System.Drawing.Point(-5, 0)
        Me.HdrStrip_2.Name = "HdrStrip_2"
        Me.HdrStrip_2.Size = New System.Drawing.Size(947, 23)
        Me.HdrStrip_2.TabIndex = 545
        Me.HdrStrip_2.Text = "  Select a Sequence and Create / Edit the Judging Panels : "
        Me.HdrStrip_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(3, 27)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(56, 13)
        Me.Label6.TabIndex = 80
        Me.Label6.Text = "Sequence"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Rad_Number)
        Me.Panel4.Controls.Add(Me.Rad_Level)
        Me.Panel4.Controls.Add(Me.Rad_Title)
        Me.Panel4.Location = New System.Drawing.Point(103, 21)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(162, 26)
        Me.Panel4.TabIndex = 574
        '
        'Rad_Number
        '
        Me.Rad_Number.AutoSize = True
        Me.Rad_Number.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rad_Number.ForeColor = System.Drawing.Color.DarkBlue
        Me.Rad_Number.Location = New System.Drawing.Point(4, 5)
        Me.Rad_Number.Name = "Rad_Number"
        Me.Rad_Number.Size = New System.Drawing.Size(56, 16)
        Me.Rad_Number.TabIndex = 585
        Me.Rad_Number.TabStop = True
        Me.Rad_Number.Text = "Number"
        Me.Rad_Number.UseVisualStyleBackColor = True
        '
        'Rad_Level
        '
        Me.Rad_Level.AutoSize = True
        Me.Rad_Level.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rad_Level.ForeColor = System.Drawing.Color.DarkBlue
        Me.Rad_Level.Location = New System.Drawing.Point(65, 5)
        Me.Rad_Level.Name = "Rad_Level"
        Me.Rad_Level.Size = New System.Drawing.Size(46, 16)
        Me.Rad_Level.TabIndex = 569
        Me.Rad_Level.TabStop = True
        Me.Rad_Level.Text = "Level"
        Me.Rad_Level.UseVisualStyleBackColor = True
        '
        'Rad_Title
        '
        Me.Rad_Title.AutoSize = True
        Me.Rad_Title.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rad_Title.ForeColor = System.Drawing.Color.DarkBlue
        Me.Rad_Title.Location = New System.Drawing.Point(116, 5)
        Me.Rad_Title.Name = "Rad_Title"
        Me.Rad_Title.Size = New System.Drawing.Size(40, 16)
        Me.Rad_Title.TabIndex = 568
        Me.Rad_Title.TabStop = True
        Me.Rad_Title.Text = "Title"
        Me.Rad_Title.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label2.Location = New System.Drawing.Point(69, 28)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(34, 12)
        Me.Label2.TabIndex = 573
        Me.Label2.Text = "Sort by"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Pan_Middle
        '
        Me.Pan_Middle.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Pan_Middle.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pan_Middle.Controls.Add(Me.LstV_AstReg)
        Me.Pan_Middle.Controls.Add(Me.HdrStrip_6)
        Me.Pan_Middle.Controls.Add(Me.LstV_JdgReg)
        Me.Pan_Middle.Controls.Add(Me.Btn_AllocateAll)
        Me.Pan_Middle.Controls.Add(Me.Pan_MidSub)
        Me.Pan_Middle.Controls.Add(Me.Label1)
        Me.Pan_Middle.Controls.Add(Me.LstV_JdgSeq)
        Me.Pan_Middle.Controls.Add(Me.Btn_ClearSelections)
        Me.Pan_Middle.Location = New System.Drawing.Point(6, 122)
        Me.Pan_Middle.Name = "Pan_Middle"
        Me.Pan_Middle.Size = New System.Drawing.Size(944, 281)
        Me.Pan_Middle.TabIndex = 539
        '
        'HdrStrip_6
        '
        Me.HdrStrip_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HdrStrip_6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HdrStrip_6.ForeColor = System.Drawing.Color.White
        Me.HdrStrip_6.Location = New System.Drawing.Point(-4, 0)
        Me.HdrStrip_6.Name = "HdrStrip_6"
        Me.HdrStrip_6.Size = New System.Drawing.Size(946, 23)
        Me.HdrStrip_6.TabIndex = 545
        Me.HdrStrip_6.Text = "  Use the buttons, or Drag-and-Drop to allocate the Judges and Assistants:"
        Me.HdrStrip_6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OutputList
        '
        Me.OutputList.AutoSize = False
        Me.OutputList.BackColor = System.Drawing.Color.Honeydew
        Me.OutputList.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OutputList.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Output_Preview, Me.Output_Print, Me.Output_Dialog, Me.ToolStripSeparator3, Me.OutputCSV})
        Me.OutputList.Name = "CtxMenuOutput"
        Me.OutputList.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.OutputList.Size = New System.Drawing.Size(155, 98)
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
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(151, 6)
        '
        'OutputCSV
        '
        Me.OutputCSV.ForeColor = System.Drawing.Color.Purple
        Me.OutputCSV.Image = CType(resources.GetObject("OutputCSV.Image"), System.Drawing.Image)
        Me.OutputCSV.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.OutputCSV.Name = "OutputCSV"
        Me.OutputCSV.Size = New System.Drawing.Size(180, 22)
        Me.OutputCSV.Text = "Excel data file"
        '
        'SaveList
        '
        Me.SaveList.AutoSize = False
        Me.SaveList.BackColor = System.Drawing.Color.Honeydew
        Me.SaveList.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_SaveStay, Me.Menu_SaveExit, Me.ToolStripSeparator2, Me.Menu_DiscardExit})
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
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(163, 6)
        '
        'Menu_DiscardExit
        '
        Me.Menu_DiscardExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Menu_DiscardExit.Image = CType(resources.GetObject("Menu_DiscardExit.Image"), System.Drawing.Image)
        Me.Menu_DiscardExit.Name = "Menu_DiscardExit"
        Me.Menu_DiscardExit.Size = New System.Drawing.Size(195, 22)
        Me.Menu_DiscardExit.Text = "Discard changes and Exit"
        '
        'Frm_JudgeAsstsPanels
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(955, 541)
        Me.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Controls.Add(Me.Pan_Middle)
        Me.Controls.Add(Me.Pan_Top)
        Me.Controls.Add(Me.Pan_Bottom)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(971, 900)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(971, 580)
        Me.Name = "Frm_JudgeAsstsPanels"
        Me.Text = "  Create Judging Panels for all Sequences"
        Me.Pan_MidSub.ResumeLayout(False)
        Me.Pan_MidSub.PerformLayout()
        CType(Me.Pbx_Lock, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Pan_Bottom.ResumeLayout(False)
        Me.Pan_Bottom.PerformLayout()
        Me.Pan_EdgeDown.ResumeLayout(False)
        Me.Pan_EdgeDown.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pan_3.ResumeLayout(False)
        Me.Pan_3.PerformLayout()
        Me.Pan_2.ResumeLayout(False)
        Me.Pan_2.PerformLayout()
        Me.Pan_Top.ResumeLayout(False)
        Me.Pan_Top.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Pan_Middle.ResumeLayout(False)
        Me.Pan_Middle.PerformLayout()
        Me.OutputList.ResumeLayout(False)
        Me.SaveList.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
