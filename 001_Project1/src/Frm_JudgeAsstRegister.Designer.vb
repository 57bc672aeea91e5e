Partial Class Frm_JudgeAsstRegister
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_JudgeAsstRegister))
        Me.Chk_FAIflag = New System.Windows.Forms.CheckBox
        Me.Btn_Edit = New System.Windows.Forms.Button
        Me.Btn_Register = New System.Windows.Forms.Button
        Me.Rad_Asst = New System.Windows.Forms.RadioButton
        Me.Rad_Judge = New System.Windows.Forms.RadioButton
        Me.TxtNameFirst = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Txt_Region = New System.Windows.Forms.TextBox
        Me.Lab_AsstListed = New System.Windows.Forms.Label
        Me.Lab_JdgsListed = New System.Windows.Forms.Label
        Me.Combo_Team = New System.Windows.Forms.ComboBox
        Me.Txt_MemNo = New System.Windows.Forms.TextBox
        Me.Btn_Clear = New System.Windows.Forms.Button
        Me.Lab_Nat = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.LstV_JdgList = New System.Windows.Forms.ListView
        Me.JNum = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.JName = New System.Windows.Forms.ColumnHeader
        Me.JNat = New System.Windows.Forms.ColumnHeader
        Me.JMemNo = New System.Windows.Forms.ColumnHeader
        Me.JChapt = New System.Windows.Forms.ColumnHeader
        Me.Combo_ChiefJudge = New System.Windows.Forms.ComboBox
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.PreviewToolStrip = New System.Windows.Forms.ToolStripMenuItem
        Me.PrintToolStrip = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStrip_PrintDialog = New System.Windows.Forms.ToolStripMenuItem
        Me.PrintPageSizeAndMargins = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripLogo = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItemCSV = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStrip_Flags = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStrip_FAIflags = New System.Windows.Forms.ToolStripMenuItem
        Me.Toolstrip_Highlight = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStrip_MemChapt = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.Ctx_PhotoManager = New System.Windows.Forms.ToolStripMenuItem
        Me.UserOptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpSystemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Btn_LinkPhoto = New System.Windows.Forms.Button
        Me.TxtNameLast = New System.Windows.Forms.TextBox
        Me.LstV_AstList = New System.Windows.Forms.ListView
        Me.ANum = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.AName = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ANat = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.AMem = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.AChapt = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.UtilitiesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu_Import = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu_PhotoManager = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.Menu_TitleEdit = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu_Defaults = New System.Windows.Forms.ToolStripMenuItem
        Me.OutputToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu_Preview = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu_Print = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu_PrintDialog = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu_Margins = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.Menu_Logo = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu_CSV = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.Menu_Flags = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu_FAIflags = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu_Highlight = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu_MemChapt = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu_Info = New System.Windows.Forms.ToolStripMenuItem
        Me.Label5 = New System.Windows.Forms.Label
        Me.Pan_Base = New System.Windows.Forms.Panel
        Me.Label13 = New System.Windows.Forms.Label
        Me.Pan_EdgeDown = New System.Windows.Forms.Panel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Lab_HeightExt = New System.Windows.Forms.Label
        Me.Btn_Output = New System.Windows.Forms.Button
        Me.Btn_CloseForm = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Lab_NameInfo = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.HdrStrip_01 = New System.Windows.Forms.Label
        Me.OutputList = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.OutputList_Preview = New System.Windows.Forms.ToolStripMenuItem
        Me.OutputList_Print = New System.Windows.Forms.ToolStripMenuItem
        Me.OutputList_PrintDialog = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.OutputList_CSV = New System.Windows.Forms.ToolStripMenuItem
        Me.Timer_DropList = New System.Windows.Forms.Timer(Me.components)
        Me.SaveList = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Menu_SaveStay = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu_SaveExit = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.Menu_DiscardExit = New System.Windows.Forms.ToolStripMenuItem
        Me.Label2 = New System.Windows.Forms.Label
        Me.ContextMenuStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.Pan_Base.SuspendLayout()
        Me.Pan_EdgeDown.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.OutputList.SuspendLayout()
        Me.SaveList.SuspendLayout()
        Me.SuspendLayout()
        '
        'Chk_FAIflag
        '
        Me.Chk_FAIflag.AutoSize = True
        Me.Chk_FAIflag.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_FAIflag.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Chk_FAIflag.Location = New System.Drawing.Point(12, 258)
        Me.Chk_FAIflag.Name = "Chk_FAIflag"
        Me.Chk_FAIflag.Size = New System.Drawing.Size(181, 17)
        Me.Chk_FAIflag.TabIndex = 13
        Me.Chk_FAIflag.Text = "Display FAI flag for CIVA Officials"
        Me.ToolTip1.SetToolTip(Me.Chk_FAIflag, "For Judges only:  When this is checked the the FAI" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "flag will be shown instead of the corre" & _
                "ct country flag")
        Me.Chk_FAIflag.UseVisualStyleBackColor = True
        '
        'Btn_Edit
        '
        Me.Btn_Edit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_Edit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Edit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn_Edit.Image = CType(resources.GetObject("Btn_Edit.Image"), System.Drawing.Image)
        Me.Btn_Edit.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Btn_Edit.Location = New System.Drawing.Point(105, 193)
        Me.Btn_Edit.Name = "Btn_Edit"
        Me.Btn_Edit.Size = New System.Drawing.Size(83, 54)
        Me.Btn_Edit.TabIndex = 71
        Me.Btn_Edit.Text = "     Edit details" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "of registered" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Judge"
        Me.Btn_Edit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Btn_Edit, "Get the details from the selected person into the editing panel")
        Me.Btn_Edit.UseVisualStyleBackColor = True
        '
        'Btn_Register
        '
        Me.Btn_Register.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_Register.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Register.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn_Register.Image = CType(resources.GetObject("Btn_Register.Image"), System.Drawing.Image)
        Me.Btn_Register.ImageAlign = System.Drawing.ContentAlignment.TopRight
        Me.Btn_Register.Location = New System.Drawing.Point(9, 193)
        Me.Btn_Register.Name = "Btn_Register"
        Me.Btn_Register.Size = New System.Drawing.Size(88, 54)
        Me.Btn_Register.TabIndex = 5
        Me.Btn_Register.Text = "Add new  " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Judge to the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Register"
        Me.Btn_Register.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.Btn_Register, "Put the current details into the listing")
        Me.Btn_Register.UseVisualStyleBackColor = True
        '
        'Rad_Asst
        '
        Me.Rad_Asst.AutoSize = True
        Me.Rad_Asst.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Rad_Asst.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rad_Asst.ForeColor = System.Drawing.Color.DarkBlue
        Me.Rad_Asst.Location = New System.Drawing.Point(12, 52)
        Me.Rad_Asst.Name = "Rad_Asst"
        Me.Rad_Asst.Size = New System.Drawing.Size(72, 17)
        Me.Rad_Asst.TabIndex = 12
        Me.Rad_Asst.TabStop = True
        Me.Rad_Asst.Text = "Assistants"
        Me.ToolTip1.SetToolTip(Me.Rad_Asst, "Add or edit an Assistant")
        Me.Rad_Asst.UseVisualStyleBackColor = False
        '
        'Rad_Judge
        '
        Me.Rad_Judge.AutoSize = True
        Me.Rad_Judge.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Rad_Judge.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rad_Judge.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Rad_Judge.Location = New System.Drawing.Point(12, 33)
        Me.Rad_Judge.Name = "Rad_Judge"
        Me.Rad_Judge.Size = New System.Drawing.Size(59, 17)
        Me.Rad_Judge.TabIndex = 11
        Me.Rad_Judge.TabStop = True
        Me.Rad_Judge.Text = "Judges"
        Me.ToolTip1.SetToolTip(Me.Rad_Judge, "Add or edit a Judge")
        Me.Rad_Judge.UseVisualStyleBackColor = False
        '
        'TxtNameFirst
        '
        Me.TxtNameFirst.BackColor = System.Drawing.Color.Ivory
        Me.TxtNameFirst.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtNameFirst.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNameFirst.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtNameFirst.Location = New System.Drawing.Point(47, 92)
        Me.TxtNameFirst.MaxLength = 35
        Me.TxtNameFirst.Name = "TxtNameFirst"
        Me.TxtNameFirst.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtNameFirst.Size = New System.Drawing.Size(141, 20)
        Me.TxtNameFirst.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.TxtNameFirst, "The first name of the Judge or Assistant" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "with the text format Abbbbb")
        Me.TxtNameFirst.WordWrap = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(9, 77)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(38, 13)
        Me.Label3.TabIndex = 65
        Me.Label3.Text = "Name:"
        '
        'Txt_Region
        '
        Me.Txt_Region.BackColor = System.Drawing.Color.Ivory
        Me.Txt_Region.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Region.Location = New System.Drawing.Point(121, 160)
        Me.Txt_Region.MaxLength = 8
        Me.Txt_Region.Name = "Txt_Region"
        Me.Txt_Region.Size = New System.Drawing.Size(67, 20)
        Me.Txt_Region.TabIndex = 4
        Me.Txt_Region.Text = "12345678"
        Me.ToolTip1.SetToolTip(Me.Txt_Region, "This person's chapter of registration")
        '
        'Lab_AsstListed
        '
        Me.Lab_AsstListed.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Lab_AsstListed.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lab_AsstListed.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_AsstListed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Lab_AsstListed.Location = New System.Drawing.Point(93, 55)
        Me.Lab_AsstListed.Name = "Lab_AsstListed"
        Me.Lab_AsstListed.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lab_AsstListed.Size = New System.Drawing.Size(15, 12)
        Me.Lab_AsstListed.TabIndex = 70
        Me.Lab_AsstListed.Text = "48"
        Me.Lab_AsstListed.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Lab_JdgsListed
        '
        Me.Lab_JdgsListed.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Lab_JdgsListed.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lab_JdgsListed.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_JdgsListed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Lab_JdgsListed.Location = New System.Drawing.Point(93, 36)
        Me.Lab_JdgsListed.Name = "Lab_JdgsListed"
        Me.Lab_JdgsListed.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lab_JdgsListed.Size = New System.Drawing.Size(15, 12)
        Me.Lab_JdgsListed.TabIndex = 70
        Me.Lab_JdgsListed.Text = "48"
        Me.Lab_JdgsListed.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Combo_Team
        '
        Me.Combo_Team.BackColor = System.Drawing.Color.Honeydew
        Me.Combo_Team.Cursor = System.Windows.Forms.Cursors.Default
        Me.Combo_Team.DropDownHeight = 240
        Me.Combo_Team.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_Team.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Combo_Team.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo_Team.IntegralHeight = False
        Me.Combo_Team.Location = New System.Drawing.Point(9, 160)
        Me.Combo_Team.MaxDropDownItems = 12
        Me.Combo_Team.Name = "Combo_Team"
        Me.Combo_Team.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Combo_Team.Size = New System.Drawing.Size(50, 21)
        Me.Combo_Team.Sorted = True
        Me.Combo_Team.TabIndex = 2
        '
        'Txt_MemNo
        '
        Me.Txt_MemNo.BackColor = System.Drawing.Color.Ivory
        Me.Txt_MemNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_MemNo.Location = New System.Drawing.Point(64, 160)
        Me.Txt_MemNo.MaxLength = 6
        Me.Txt_MemNo.Name = "Txt_MemNo"
        Me.Txt_MemNo.Size = New System.Drawing.Size(50, 20)
        Me.Txt_MemNo.TabIndex = 3
        Me.Txt_MemNo.Text = "123456"
        Me.ToolTip1.SetToolTip(Me.Txt_MemNo, "This person's membership number")
        '
        'Btn_Clear
        '
        Me.Btn_Clear.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_Clear.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Clear.ForeColor = System.Drawing.Color.DarkRed
        Me.Btn_Clear.Image = CType(resources.GetObject("Btn_Clear.Image"), System.Drawing.Image)
        Me.Btn_Clear.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Btn_Clear.Location = New System.Drawing.Point(127, 33)
        Me.Btn_Clear.Name = "Btn_Clear"
        Me.Btn_Clear.Size = New System.Drawing.Size(61, 36)
        Me.Btn_Clear.TabIndex = 10
        Me.Btn_Clear.Text = "Clear  " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the panel"
        Me.Btn_Clear.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Btn_Clear, "Clear all the data from this editing panel")
        Me.Btn_Clear.UseVisualStyleBackColor = True
        '
        'Lab_Nat
        '
        Me.Lab_Nat.AutoSize = True
        Me.Lab_Nat.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Lab_Nat.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lab_Nat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_Nat.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_Nat.Location = New System.Drawing.Point(12, 145)
        Me.Lab_Nat.Name = "Lab_Nat"
        Me.Lab_Nat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lab_Nat.Size = New System.Drawing.Size(41, 13)
        Me.Lab_Nat.TabIndex = 66
        Me.Lab_Nat.Text = "Nation:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(64, 145)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(46, 13)
        Me.Label7.TabIndex = 69
        Me.Label7.Text = "Memb.#"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(124, 145)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(44, 13)
        Me.Label10.TabIndex = 70
        Me.Label10.Text = "Chapter"
        '
        'LstV_JdgList
        '
        Me.LstV_JdgList.BackColor = System.Drawing.Color.LightYellow
        Me.LstV_JdgList.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LstV_JdgList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.JNum, Me.JName, Me.JNat, Me.JMemNo, Me.JChapt})
        Me.LstV_JdgList.FullRowSelect = True
        Me.LstV_JdgList.GridLines = True
        Me.LstV_JdgList.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.LstV_JdgList.HideSelection = False
        Me.LstV_JdgList.LabelWrap = False
        Me.LstV_JdgList.Location = New System.Drawing.Point(215, 33)
        Me.LstV_JdgList.MultiSelect = False
        Me.LstV_JdgList.Name = "LstV_JdgList"
        Me.LstV_JdgList.Size = New System.Drawing.Size(366, 335)
        Me.LstV_JdgList.TabIndex = 112
        Me.LstV_JdgList.UseCompatibleStateImageBehavior = False
        Me.LstV_JdgList.View = System.Windows.Forms.View.Details
        '
        'JNum
        '
        Me.JNum.Text = "Idx"
        Me.JNum.Width = 0
        '
        'JName
        '
        Me.JName.Text = "Judges names"
        Me.JName.Width = 179
        '
        'JNat
        '
        Me.JNat.Text = "NAT"
        Me.JNat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.JNat.Width = 44
        '
        'JMemNo
        '
        Me.JMemNo.Text = "Memb #"
        '
        'JChapt
        '
        Me.JChapt.Text = "Chapter"
        '
        'Combo_ChiefJudge
        '
        Me.Combo_ChiefJudge.BackColor = System.Drawing.Color.Ivory
        Me.Combo_ChiefJudge.DropDownHeight = 240
        Me.Combo_ChiefJudge.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_ChiefJudge.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Combo_ChiefJudge.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Combo_ChiefJudge.FormattingEnabled = True
        Me.Combo_ChiefJudge.IntegralHeight = False
        Me.Combo_ChiefJudge.Location = New System.Drawing.Point(7, 347)
        Me.Combo_ChiefJudge.MaxDropDownItems = 24
        Me.Combo_ChiefJudge.Name = "Combo_ChiefJudge"
        Me.Combo_ChiefJudge.Size = New System.Drawing.Size(200, 21)
        Me.Combo_ChiefJudge.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.Combo_ChiefJudge, "Set the Chief Judge's number (from the 1st column in the list)")
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.BackColor = System.Drawing.Color.Honeydew
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PreviewToolStrip, Me.PrintToolStrip, Me.ToolStrip_PrintDialog, Me.PrintPageSizeAndMargins, Me.ToolStripSeparator7, Me.ToolStripLogo, Me.ToolStripMenuItemCSV, Me.ToolStripSeparator12, Me.ToolStrip_Flags, Me.ToolStrip_FAIflags, Me.Toolstrip_Highlight, Me.ToolStrip_MemChapt, Me.ToolStripSeparator9, Me.Ctx_PhotoManager, Me.UserOptionsToolStripMenuItem, Me.HelpSystemToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.ShowImageMargin = False
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(238, 308)
        '
        'PreviewToolStrip
        '
        Me.PreviewToolStrip.Name = "PreviewToolStrip"
        Me.PreviewToolStrip.Size = New System.Drawing.Size(237, 22)
        Me.PreviewToolStrip.Text = "Preview                               Ctrl + W"
        '
        'PrintToolStrip
        '
        Me.PrintToolStrip.Name = "PrintToolStrip"
        Me.PrintToolStrip.Size = New System.Drawing.Size(237, 22)
        Me.PrintToolStrip.Text = "Print                                     Ctrl + P"
        '
        'ToolStrip_PrintDialog
        '
        Me.ToolStrip_PrintDialog.Name = "ToolStrip_PrintDialog"
        Me.ToolStrip_PrintDialog.Size = New System.Drawing.Size(237, 22)
        Me.ToolStrip_PrintDialog.Text = "Print dialog                          Ctrl + D"
        '
        'PrintPageSizeAndMargins
        '
        Me.PrintPageSizeAndMargins.Name = "PrintPageSizeAndMargins"
        Me.PrintPageSizeAndMargins.Size = New System.Drawing.Size(237, 22)
        Me.PrintPageSizeAndMargins.Text = "Print page size and margins"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(234, 6)
        '
        'ToolStripLogo
        '
        Me.ToolStripLogo.Name = "ToolStripLogo"
        Me.ToolStripLogo.Size = New System.Drawing.Size(237, 22)
        Me.ToolStripLogo.Text = "Logo control"
        '
        'ToolStripMenuItemCSV
        '
        Me.ToolStripMenuItemCSV.Name = "ToolStripMenuItemCSV"
        Me.ToolStripMenuItemCSV.Size = New System.Drawing.Size(237, 22)
        Me.ToolStripMenuItemCSV.Text = "Excel data file"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(234, 6)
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
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(234, 6)
        '
        'Ctx_PhotoManager
        '
        Me.Ctx_PhotoManager.Name = "Ctx_PhotoManager"
        Me.Ctx_PhotoManager.Size = New System.Drawing.Size(237, 22)
        Me.Ctx_PhotoManager.Text = "Photo Manager"
        '
        'UserOptionsToolStripMenuItem
        '
        Me.UserOptionsToolStripMenuItem.Name = "UserOptionsToolStripMenuItem"
        Me.UserOptionsToolStripMenuItem.Size = New System.Drawing.Size(237, 22)
        Me.UserOptionsToolStripMenuItem.Text = "Contest settings and defaults"
        '
        'HelpSystemToolStripMenuItem
        '
        Me.HelpSystemToolStripMenuItem.Name = "HelpSystemToolStripMenuItem"
        Me.HelpSystemToolStripMenuItem.Size = New System.Drawing.Size(237, 22)
        Me.HelpSystemToolStripMenuItem.Text = "Instructions for this form"
        '
        'Btn_LinkPhoto
        '
        Me.Btn_LinkPhoto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_LinkPhoto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn_LinkPhoto.Image = CType(resources.GetObject("Btn_LinkPhoto.Image"), System.Drawing.Image)
        Me.Btn_LinkPhoto.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_LinkPhoto.Location = New System.Drawing.Point(310, 52)
        Me.Btn_LinkPhoto.Name = "Btn_LinkPhoto"
        Me.Btn_LinkPhoto.Size = New System.Drawing.Size(101, 23)
        Me.Btn_LinkPhoto.TabIndex = 9
        Me.Btn_LinkPhoto.Text = "Photo Manager"
        Me.Btn_LinkPhoto.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Btn_LinkPhoto, "Add or edit a photo")
        Me.Btn_LinkPhoto.UseVisualStyleBackColor = True
        '
        'TxtNameLast
        '
        Me.TxtNameLast.BackColor = System.Drawing.Color.Ivory
        Me.TxtNameLast.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtNameLast.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNameLast.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtNameLast.Location = New System.Drawing.Point(47, 115)
        Me.TxtNameLast.MaxLength = 35
        Me.TxtNameLast.Name = "TxtNameLast"
        Me.TxtNameLast.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtNameLast.Size = New System.Drawing.Size(141, 20)
        Me.TxtNameLast.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.TxtNameLast, "The last name of the Judge or Assistant" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "with the text format Abbbbb")
        Me.TxtNameLast.WordWrap = False
        '
        'LstV_AstList
        '
        Me.LstV_AstList.BackColor = System.Drawing.Color.Honeydew
        Me.LstV_AstList.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LstV_AstList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ANum, Me.AName, Me.ANat, Me.AMem, Me.AChapt})
        Me.LstV_AstList.ForeColor = System.Drawing.Color.DarkBlue
        Me.LstV_AstList.FullRowSelect = True
        Me.LstV_AstList.GridLines = True
        Me.LstV_AstList.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.LstV_AstList.HideSelection = False
        Me.LstV_AstList.LabelWrap = False
        Me.LstV_AstList.Location = New System.Drawing.Point(588, 33)
        Me.LstV_AstList.MultiSelect = False
        Me.LstV_AstList.Name = "LstV_AstList"
        Me.LstV_AstList.Size = New System.Drawing.Size(366, 335)
        Me.LstV_AstList.TabIndex = 112
        Me.LstV_AstList.UseCompatibleStateImageBehavior = False
        Me.LstV_AstList.View = System.Windows.Forms.View.Details
        '
        'ANum
        '
        Me.ANum.Text = "Idx"
        Me.ANum.Width = 0
        '
        'AName
        '
        Me.AName.Text = "Assistants names"
        Me.AName.Width = 178
        '
        'ANat
        '
        Me.ANat.Text = "NAT"
        Me.ANat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ANat.Width = 44
        '
        'AMem
        '
        Me.AMem.Text = "Mem #"
        '
        'AChapt
        '
        Me.AChapt.Text = "Chapter"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.MenuStrip1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UtilitiesToolStripMenuItem, Me.OutputToolStripMenuItem, Me.Menu_Info})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(963, 28)
        Me.MenuStrip1.TabIndex = 123
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'UtilitiesToolStripMenuItem
        '
        Me.UtilitiesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_Import, Me.Menu_PhotoManager, Me.ToolStripSeparator6, Me.Menu_TitleEdit, Me.Menu_Defaults})
        Me.UtilitiesToolStripMenuItem.Image = My.Resources.Resources.menu_toolbox1
        Me.UtilitiesToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.UtilitiesToolStripMenuItem.Name = "UtilitiesToolStripMenuItem"
        Me.UtilitiesToolStripMenuItem.Size = New System.Drawing.Size(72, 24)
        Me.UtilitiesToolStripMenuItem.Text = "Toolbox"
        '
        'Menu_Import
        '
        Me.Menu_Import.Image = CType(resources.GetObject("Menu_Import.Image"), System.Drawing.Image)
        Me.Menu_Import.Name = "Menu_Import"
        Me.Menu_Import.Size = New System.Drawing.Size(260, 22)
        Me.Menu_Import.Text = "Import Judges and Assistants"
        Me.Menu_Import.ToolTipText = "Open another DRARATIA contest file and" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Import Judges and Assistants details"
        '
        'Menu_PhotoManager
        '
        Me.Menu_PhotoManager.Image = CType(resources.GetObject("Menu_PhotoManager.Image"), System.Drawing.Image)
        Me.Menu_PhotoManager.Name = "Menu_PhotoManager"
        Me.Menu_PhotoManager.Size = New System.Drawing.Size(260, 22)
        Me.Menu_PhotoManager.Text = "Open the DRARATIA Photo Manager"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(257, 6)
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
        Me.OutputToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_Preview, Me.Menu_Print, Me.Menu_PrintDialog, Me.Menu_Margins, Me.ToolStripSeparator4, Me.Menu_Logo, Me.Menu_CSV, Me.ToolStripSeparator5, Me.Menu_Flags, Me.Menu_FAIflags, Me.Menu_Highlight, Me.Menu_MemChapt})
        Me.OutputToolStripMenuItem.Image = My.Resources.Resources.menu_output2
        Me.OutputToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.OutputToolStripMenuItem.Name = "OutputToolStripMenuItem"
        Me.OutputToolStripMenuItem.Size = New System.Drawing.Size(62, 24)
        Me.OutputToolStripMenuItem.Text = "Output"
        '
        'Menu_Preview
        '
        Me.Menu_Preview.Image = CType(resources.GetObject("Menu_Preview.Image"), System.Drawing.Image)
        Me.Menu_Preview.Name = "Menu_Preview"
        Me.Menu_Preview.Size = New System.Drawing.Size(268, 22)
        Me.Menu_Preview.Text = "Preview                               Ctrl + W"
        '
        'Menu_Print
        '
        Me.Menu_Print.Image = CType(resources.GetObject("Menu_Print.Image"), System.Drawing.Image)
        Me.Menu_Print.Name = "Menu_Print"
        Me.Menu_Print.Size = New System.Drawing.Size(268, 22)
        Me.Menu_Print.Text = "Print                                     Ctrl + P"
        '
        'Menu_PrintDialog
        '
        Me.Menu_PrintDialog.Image = CType(resources.GetObject("Menu_PrintDialog.Image"), System.Drawing.Image)
        Me.Menu_PrintDialog.Name = "Menu_PrintDialog"
        Me.Menu_PrintDialog.Size = New System.Drawing.Size(268, 22)
        Me.Menu_PrintDialog.Text = "Print dialog                           Ctrl + D"
        '
        'Menu_Margins
        '
        Me.Menu_Margins.Image = CType(resources.GetObject("Menu_Margins.Image"), System.Drawing.Image)
        Me.Menu_Margins.Name = "Menu_Margins"
        Me.Menu_Margins.Size = New System.Drawing.Size(268, 22)
        Me.Menu_Margins.Text = "Print page size and margins"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(265, 6)
        '
        'Menu_Logo
        '
        Me.Menu_Logo.Image = CType(resources.GetObject("Menu_Logo.Image"), System.Drawing.Image)
        Me.Menu_Logo.Name = "Menu_Logo"
        Me.Menu_Logo.Size = New System.Drawing.Size(268, 22)
        Me.Menu_Logo.Text = "Logo control"
        '
        'Menu_CSV
        '
        Me.Menu_CSV.Image = CType(resources.GetObject("Menu_CSV.Image"), System.Drawing.Image)
        Me.Menu_CSV.Name = "Menu_CSV"
        Me.Menu_CSV.Size = New System.Drawing.Size(268, 22)
        Me.Menu_CSV.Text = "Make an Excel data file"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(265, 6)
        '
        'Menu_Flags
        '
        Me.Menu_Flags.Name = "Menu_Flags"
        Me.Menu_Flags.Size = New System.Drawing.Size(268, 22)
        Me.Menu_Flags.Text = "National flags on - click to turn off"
        '
        'Menu_FAIflags
        '
        Me.Menu_FAIflags.Name = "Menu_FAIflags"
        Me.Menu_FAIflags.Size = New System.Drawing.Size(268, 22)
        Me.Menu_FAIflags.Text = "Display FAI flag for all CIVA Officials"
        '
        'Menu_Highlight
        '
        Me.Menu_Highlight.Name = "Menu_Highlight"
        Me.Menu_Highlight.Size = New System.Drawing.Size(268, 22)
        Me.Menu_Highlight.Text = "Print highlighter on - click to turn off"
        '
        'Menu_MemChapt
        '
        Me.Menu_MemChapt.Name = "Menu_MemChapt"
        Me.Menu_MemChapt.Size = New System.Drawing.Size(268, 22)
        Me.Menu_MemChapt.Text = "Print Memb/Chapters on - click to turn off"
        '
        'Menu_Info
        '
        Me.Menu_Info.Image = My.Resources.Resources.menu_help1
        Me.Menu_Info.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Menu_Info.Name = "Menu_Info"
        Me.Menu_Info.Size = New System.Drawing.Size(61, 24)
        Me.Menu_Info.Text = "Help"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Aqua
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(7, 327)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(200, 16)
        Me.Label5.TabIndex = 125
        Me.Label5.Text = " Set the Contest Chief Judge - C/CJ"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Pan_Base
        '
        Me.Pan_Base.Controls.Add(Me.Label13)
        Me.Pan_Base.Controls.Add(Me.Pan_EdgeDown)
        Me.Pan_Base.Controls.Add(Me.Btn_Output)
        Me.Pan_Base.Controls.Add(Me.Btn_CloseForm)
        Me.Pan_Base.Controls.Add(Me.Btn_LinkPhoto)
        Me.Pan_Base.Location = New System.Drawing.Point(5, 369)
        Me.Pan_Base.Name = "Pan_Base"
        Me.Pan_Base.Size = New System.Drawing.Size(958, 84)
        Me.Pan_Base.TabIndex = 127
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label13.Location = New System.Drawing.Point(35, 9)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(872, 30)
        Me.Label13.TabIndex = 118
        Me.Label13.Text = resources.GetString("Label13.Text")
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pan_EdgeDown
        '
        Me.Pan_EdgeDown.Controls.Add(Me.PictureBox1)
        Me.Pan_EdgeDown.Controls.Add(Me.Label11)
        Me.Pan_EdgeDown.Controls.Add(Me.Lab_HeightExt)
        Me.Pan_EdgeDown.Location = New System.Drawing.Point(738, 63)
        Me.Pan_EdgeDown.Name = "Pan_EdgeDown"
        Me.Pan_EdgeDown.Size = New System.Drawing.Size(202, 20)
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
        Me.Lab_HeightExt.Size = New System.Drawing.Size(93, 12)
        Me.Lab_HeightExt.TabIndex = 575
        Me.Lab_HeightExt.Text = "to change form height"
        '
        'Btn_Output
        '
        Me.Btn_Output.ForeColor = System.Drawing.Color.DarkBlue
        Me.Btn_Output.Image = CType(resources.GetObject("Btn_Output.Image"), System.Drawing.Image)
        Me.Btn_Output.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_Output.Location = New System.Drawing.Point(127, 52)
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
        Me.Btn_CloseForm.Location = New System.Drawing.Point(1, 52)
        Me.Btn_CloseForm.Name = "Btn_CloseForm"
        Me.Btn_CloseForm.Size = New System.Drawing.Size(119, 23)
        Me.Btn_CloseForm.TabIndex = 8
        Me.Btn_CloseForm.Text = "Save • Stay / Exit"
        Me.Btn_CloseForm.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Btn_CloseForm.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Maroon
        Me.Label1.Location = New System.Drawing.Point(6, 346)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 13)
        Me.Label1.TabIndex = 128
        Me.Label1.Text = "Key points:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.Maroon
        Me.Label6.Location = New System.Drawing.Point(6, 395)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(192, 52)
        Me.Label6.TabIndex = 128
        Me.Label6.Text = "●  Be very careful not to duplicate any" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "     Judges or Assistants names. They" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "     are listed in al" & _
            "pha-sorted order to" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "     make near-duplicates easier to spot."
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.Maroon
        Me.Label8.Location = New System.Drawing.Point(6, 452)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(203, 78)
        Me.Label8.TabIndex = 128
        Me.Label8.Text = resources.GetString("Label8.Text")
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Lab_NameInfo)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.Chk_FAIflag)
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Controls.Add(Me.HdrStrip_01)
        Me.Panel2.Controls.Add(Me.Btn_Edit)
        Me.Panel2.Controls.Add(Me.Rad_Judge)
        Me.Panel2.Controls.Add(Me.Btn_Register)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.Rad_Asst)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.Lab_Nat)
        Me.Panel2.Controls.Add(Me.TxtNameLast)
        Me.Panel2.Controls.Add(Me.TxtNameFirst)
        Me.Panel2.Controls.Add(Me.Btn_Clear)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.Txt_MemNo)
        Me.Panel2.Controls.Add(Me.Txt_Region)
        Me.Panel2.Controls.Add(Me.Combo_Team)
        Me.Panel2.Controls.Add(Me.Lab_AsstListed)
        Me.Panel2.Controls.Add(Me.Lab_JdgsListed)
        Me.Panel2.Location = New System.Drawing.Point(9, 33)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(198, 287)
        Me.Panel2.TabIndex = 129
        '
        'Lab_NameInfo
        '
        Me.Lab_NameInfo.BackColor = System.Drawing.Color.Transparent
        Me.Lab_NameInfo.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lab_NameInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_NameInfo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_NameInfo.Location = New System.Drawing.Point(127, 77)
        Me.Lab_NameInfo.Name = "Lab_NameInfo"
        Me.Lab_NameInfo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lab_NameInfo.Size = New System.Drawing.Size(61, 12)
        Me.Lab_NameInfo.TabIndex = 131
        Me.Lab_NameInfo.Text = "Space: 99"
        Me.Lab_NameInfo.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(17, 119)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(26, 12)
        Me.Label9.TabIndex = 132
        Me.Label9.Text = "Last:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(17, 96)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(27, 12)
        Me.Label12.TabIndex = 130
        Me.Label12.Text = "First:"
        '
        'HdrStrip_01
        '
        Me.HdrStrip_01.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HdrStrip_01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HdrStrip_01.ForeColor = System.Drawing.Color.White
        Me.HdrStrip_01.Location = New System.Drawing.Point(0, 0)
        Me.HdrStrip_01.Name = "HdrStrip_01"
        Me.HdrStrip_01.Size = New System.Drawing.Size(198, 23)
        Me.HdrStrip_01.TabIndex = 546
        Me.HdrStrip_01.Text = "  Add / edit registration details:"
        Me.HdrStrip_01.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OutputList
        '
        Me.OutputList.AutoSize = False
        Me.OutputList.BackColor = System.Drawing.Color.Honeydew
        Me.OutputList.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OutputList.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OutputList_Preview, Me.OutputList_Print, Me.OutputList_PrintDialog, Me.ToolStripSeparator1, Me.OutputList_CSV})
        Me.OutputList.Name = "CtxMenuOutput"
        Me.OutputList.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.OutputList.Size = New System.Drawing.Size(155, 97)
        '
        'OutputList_Preview
        '
        Me.OutputList_Preview.Image = CType(resources.GetObject("OutputList_Preview.Image"), System.Drawing.Image)
        Me.OutputList_Preview.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OutputList_Preview.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.OutputList_Preview.Name = "OutputList_Preview"
        Me.OutputList_Preview.Size = New System.Drawing.Size(180, 22)
        Me.OutputList_Preview.Text = "Preview          Ctrl + W"
        Me.OutputList_Preview.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OutputList_Print
        '
        Me.OutputList_Print.Image = My.Resources.Resources.btn_printer0
        Me.OutputList_Print.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OutputList_Print.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.OutputList_Print.Name = "OutputList_Print"
        Me.OutputList_Print.Size = New System.Drawing.Size(180, 22)
        Me.OutputList_Print.Text = "Print                Ctrl + P"
        '
        'OutputList_PrintDialog
        '
        Me.OutputList_PrintDialog.Image = CType(resources.GetObject("OutputList_PrintDialog.Image"), System.Drawing.Image)
        Me.OutputList_PrintDialog.Name = "OutputList_PrintDialog"
        Me.OutputList_PrintDialog.Size = New System.Drawing.Size(180, 22)
        Me.OutputList_PrintDialog.Text = "Print dialog      Ctrl + D"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(151, 6)
        '
        'OutputList_CSV
        '
        Me.OutputList_CSV.ForeColor = System.Drawing.Color.Purple
        Me.OutputList_CSV.Image = CType(resources.GetObject("OutputList_CSV.Image"), System.Drawing.Image)
        Me.OutputList_CSV.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.OutputList_CSV.Name = "OutputList_CSV"
        Me.OutputList_CSV.Size = New System.Drawing.Size(180, 22)
        Me.OutputList_CSV.Text = "Excel data file"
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
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.Label2.Location = New System.Drawing.Point(398, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(367, 12)
        Me.Label2.TabIndex = 65
        Me.Label2.Text = "●  At CIVA events please ensure that the Judge and Assistant Nationalities are co" & _
            "rrect  ●"
        '
        'Frm_JudgeAsstRegister
        '
        Me.AcceptButton = Me.Btn_Register
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(963, 451)
        Me.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Pan_Base)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.LstV_JdgList)
        Me.Controls.Add(Me.LstV_AstList)
        Me.Controls.Add(Me.Combo_ChiefJudge)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label8)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(979, 985)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(979, 490)
        Me.Name = "Frm_JudgeAsstRegister"
        Me.Text = "  DRARATIA Register of Judges and Assistants for [name of event]"
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Pan_Base.ResumeLayout(False)
        Me.Pan_EdgeDown.ResumeLayout(False)
        Me.Pan_EdgeDown.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.OutputList.ResumeLayout(False)
        Me.SaveList.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
