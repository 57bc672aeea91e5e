Partial Class Frm_UserSettings
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_UserSettings))
        Me.Btn_NextJudge = New System.Windows.Forms.Button
        Me.Chk_NextJudge = New System.Windows.Forms.CheckBox
        Me.Btn_HZ = New System.Windows.Forms.Button
        Me.Btn_Ten = New System.Windows.Forms.Button
        Me.Btn_WrongKey = New System.Windows.Forms.Button
        Me.Chk_MarkHZ = New System.Windows.Forms.CheckBox
        Me.Chk_MarkTen = New System.Windows.Forms.CheckBox
        Me.Chk_MarkWrongKey = New System.Windows.Forms.CheckBox
        Me.Btn_DefaultHighlightColour = New System.Windows.Forms.Button
        Me.Panel_Highlighter = New System.Windows.Forms.Panel
        Me.Lab_HexBGcol = New System.Windows.Forms.Label
        Me.Btn_SetHighlightColour = New System.Windows.Forms.Button
        Me.Label15 = New System.Windows.Forms.Label
        Me.Lab_TB050 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Lab_TB100 = New System.Windows.Forms.Label
        Me.Trk_Preview = New System.Windows.Forms.TrackBar
        Me.Notes_1 = New System.Windows.Forms.Label
        Me.Lab_TrackBarVal = New System.Windows.Forms.Label
        Me.Chk_PrintDirect = New System.Windows.Forms.CheckBox
        Me.Chk_PrintAltBG = New System.Windows.Forms.CheckBox
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.Btn_AutoUpdateTypes = New System.Windows.Forms.Button
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Btn_ACROlist = New System.Windows.Forms.Button
        Me.Btn_CIVAlist = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.Txt_RegPrefix = New System.Windows.Forms.TextBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Rad_UTF8 = New System.Windows.Forms.RadioButton
        Me.Rad_Unicode = New System.Windows.Forms.RadioButton
        Me.Btn_DefaultFormHeaders = New System.Windows.Forms.Button
        Me.Btn_HeaderStripText = New System.Windows.Forms.Button
        Me.Btn_HeaderStripBackground = New System.Windows.Forms.Button
        Me.Pbx_Help = New System.Windows.Forms.PictureBox
        Me.Pbx_Landscape = New System.Windows.Forms.PictureBox
        Me.Pbx_Portrait = New System.Windows.Forms.PictureBox
        Me.Txt_ResRepPrefix = New System.Windows.Forms.TextBox
        Me.Txt_SeqRepPrefix = New System.Windows.Forms.TextBox
        Me.Rad_EnableEditing = New System.Windows.Forms.RadioButton
        Me.Rad_DisableEditing = New System.Windows.Forms.RadioButton
        Me.Chk_UseThePZ = New System.Windows.Forms.CheckBox
        Me.Lab_FileBuild = New System.Windows.Forms.Label
        Me.Ctx_DOBmod = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.DOBmod = New System.Windows.Forms.ToolStripMenuItem
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Rad_Place = New System.Windows.Forms.RadioButton
        Me.Rad_Rank = New System.Windows.Forms.RadioButton
        Me.HdrStrip_Printing = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label9 = New System.Windows.Forms.Label
        Me.HdrStrip_HeaderColour = New System.Windows.Forms.Label
        Me.Lab_BgColour = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Lab_DefaultBg = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Lab_TxColour = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Lab_DefaultTx = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.HdrStrip_Sounds = New System.Windows.Forms.Label
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.HdrStrip_AcTypes = New System.Windows.Forms.Label
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.HdrStrip_WebEncoding = New System.Windows.Forms.Label
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.Pan_Dob = New System.Windows.Forms.Panel
        Me.Btn_Exit = New System.Windows.Forms.Button
        Me.Btn_Dob = New System.Windows.Forms.Button
        Me.TxtDobMod = New System.Windows.Forms.TextBox
        Me.Lab_OriginalFilename = New System.Windows.Forms.Label
        Me.HdrStrip_FileDetails = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.ColorDialog2 = New System.Windows.Forms.ColorDialog
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.Txt_RtsDelimeter = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.HdrStrip_RTS = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.HdrStrip_Prefixes = New System.Windows.Forms.Label
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Rad_KeepLogs = New System.Windows.Forms.RadioButton
        Me.Rad_ClearLogs = New System.Windows.Forms.RadioButton
        Me.HdrStrip_Logs = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Panel_Highlighter.SuspendLayout()
        CType(Me.Trk_Preview, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pbx_Help, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pbx_Landscape, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pbx_Portrait, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Ctx_DOBmod.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Pan_Dob.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel9.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Btn_NextJudge
        '
        Me.Btn_NextJudge.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_NextJudge.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_NextJudge.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn_NextJudge.Location = New System.Drawing.Point(121, 60)
        Me.Btn_NextJudge.Name = "Btn_NextJudge"
        Me.Btn_NextJudge.Size = New System.Drawing.Size(45, 21)
        Me.Btn_NextJudge.TabIndex = 5
        Me.Btn_NextJudge.Text = "Try"
        Me.ToolTip1.SetToolTip(Me.Btn_NextJudge, "Play the ""Next Judge"" sound")
        Me.Btn_NextJudge.UseVisualStyleBackColor = True
        '
        'Chk_NextJudge
        '
        Me.Chk_NextJudge.AutoSize = True
        Me.Chk_NextJudge.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Chk_NextJudge.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_NextJudge.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Chk_NextJudge.Location = New System.Drawing.Point(18, 63)
        Me.Chk_NextJudge.Name = "Chk_NextJudge"
        Me.Chk_NextJudge.Size = New System.Drawing.Size(92, 17)
        Me.Chk_NextJudge.TabIndex = 4
        Me.Chk_NextJudge.Text = "Next Judge ..."
        Me.ToolTip1.SetToolTip(Me.Chk_NextJudge, "When the box is ticked this sound will be played when" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the first figure in t" & _
                "he 'next' Judges column is highlighted")
        Me.Chk_NextJudge.UseVisualStyleBackColor = True
        '
        'Btn_HZ
        '
        Me.Btn_HZ.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_HZ.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_HZ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn_HZ.Location = New System.Drawing.Point(288, 60)
        Me.Btn_HZ.Name = "Btn_HZ"
        Me.Btn_HZ.Size = New System.Drawing.Size(41, 21)
        Me.Btn_HZ.TabIndex = 2
        Me.Btn_HZ.Text = "Try"
        Me.ToolTip1.SetToolTip(Me.Btn_HZ, "Play the 'Hard Zero' sound")
        Me.Btn_HZ.UseVisualStyleBackColor = True
        '
        'Btn_Ten
        '
        Me.Btn_Ten.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_Ten.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Ten.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn_Ten.Location = New System.Drawing.Point(288, 35)
        Me.Btn_Ten.Name = "Btn_Ten"
        Me.Btn_Ten.Size = New System.Drawing.Size(41, 21)
        Me.Btn_Ten.TabIndex = 2
        Me.Btn_Ten.Text = "Try"
        Me.ToolTip1.SetToolTip(Me.Btn_Ten, "Play the 'Ten Marks' sound")
        Me.Btn_Ten.UseVisualStyleBackColor = True
        '
        'Btn_WrongKey
        '
        Me.Btn_WrongKey.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_WrongKey.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_WrongKey.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn_WrongKey.Location = New System.Drawing.Point(121, 35)
        Me.Btn_WrongKey.Name = "Btn_WrongKey"
        Me.Btn_WrongKey.Size = New System.Drawing.Size(45, 21)
        Me.Btn_WrongKey.TabIndex = 2
        Me.Btn_WrongKey.Text = "Try"
        Me.ToolTip1.SetToolTip(Me.Btn_WrongKey, "Play the 'Wrong Key' sound")
        Me.Btn_WrongKey.UseVisualStyleBackColor = True
        '
        'Chk_MarkHZ
        '
        Me.Chk_MarkHZ.AutoSize = True
        Me.Chk_MarkHZ.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Chk_MarkHZ.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_MarkHZ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Chk_MarkHZ.Location = New System.Drawing.Point(183, 63)
        Me.Chk_MarkHZ.Name = "Chk_MarkHZ"
        Me.Chk_MarkHZ.Size = New System.Drawing.Size(103, 17)
        Me.Chk_MarkHZ.TabIndex = 1
        Me.Chk_MarkHZ.Text = "Hard Zero given"
        Me.ToolTip1.SetToolTip(Me.Chk_MarkHZ, "When the box is ticked this sound will be played if you enter a Hard Zero mark" & _
                "")
        Me.Chk_MarkHZ.UseVisualStyleBackColor = True
        '
        'Chk_MarkTen
        '
        Me.Chk_MarkTen.AutoSize = True
        Me.Chk_MarkTen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Chk_MarkTen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_MarkTen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Chk_MarkTen.Location = New System.Drawing.Point(183, 38)
        Me.Chk_MarkTen.Name = "Chk_MarkTen"
        Me.Chk_MarkTen.Size = New System.Drawing.Size(74, 17)
        Me.Chk_MarkTen.TabIndex = 1
        Me.Chk_MarkTen.Text = "Ten given"
        Me.ToolTip1.SetToolTip(Me.Chk_MarkTen, "When the box is ticked this sound will be played if you enter a mark of ten")
        Me.Chk_MarkTen.UseVisualStyleBackColor = True
        '
        'Chk_MarkWrongKey
        '
        Me.Chk_MarkWrongKey.AutoSize = True
        Me.Chk_MarkWrongKey.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Chk_MarkWrongKey.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_MarkWrongKey.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Chk_MarkWrongKey.Location = New System.Drawing.Point(18, 39)
        Me.Chk_MarkWrongKey.Name = "Chk_MarkWrongKey"
        Me.Chk_MarkWrongKey.Size = New System.Drawing.Size(92, 17)
        Me.Chk_MarkWrongKey.TabIndex = 1
        Me.Chk_MarkWrongKey.Text = "Wrong key hit"
        Me.ToolTip1.SetToolTip(Me.Chk_MarkWrongKey, "When the box is ticked this sound will be played if you press a" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "'wrong' (ie. non effective) key wh" & _
                "ilst you are entering Pilots marks")
        Me.Chk_MarkWrongKey.UseVisualStyleBackColor = True
        '
        'Btn_DefaultHighlightColour
        '
        Me.Btn_DefaultHighlightColour.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_DefaultHighlightColour.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_DefaultHighlightColour.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn_DefaultHighlightColour.Location = New System.Drawing.Point(273, 183)
        Me.Btn_DefaultHighlightColour.Name = "Btn_DefaultHighlightColour"
        Me.Btn_DefaultHighlightColour.Size = New System.Drawing.Size(50, 21)
        Me.Btn_DefaultHighlightColour.TabIndex = 125
        Me.Btn_DefaultHighlightColour.Text = "Default"
        Me.ToolTip1.SetToolTip(Me.Btn_DefaultHighlightColour, "Set the background colour" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "back to the original pale blue")
        Me.Btn_DefaultHighlightColour.UseVisualStyleBackColor = True
        '
        'Panel_Highlighter
        '
        Me.Panel_Highlighter.BackColor = System.Drawing.Color.White
        Me.Panel_Highlighter.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Highlighter.Controls.Add(Me.Lab_HexBGcol)
        Me.Panel_Highlighter.Location = New System.Drawing.Point(173, 165)
        Me.Panel_Highlighter.Name = "Panel_Highlighter"
        Me.Panel_Highlighter.Size = New System.Drawing.Size(95, 36)
        Me.Panel_Highlighter.TabIndex = 124
        '
        'Lab_HexBGcol
        '
        Me.Lab_HexBGcol.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Lab_HexBGcol.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_HexBGcol.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_HexBGcol.Location = New System.Drawing.Point(4, 9)
        Me.Lab_HexBGcol.Name = "Lab_HexBGcol"
        Me.Lab_HexBGcol.Size = New System.Drawing.Size(84, 18)
        Me.Lab_HexBGcol.TabIndex = 122
        Me.Lab_HexBGcol.Text = "Hex colour"
        Me.Lab_HexBGcol.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Btn_SetHighlightColour
        '
        Me.Btn_SetHighlightColour.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_SetHighlightColour.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_SetHighlightColour.ForeColor = System.Drawing.Color.MediumBlue
        Me.Btn_SetHighlightColour.Location = New System.Drawing.Point(273, 161)
        Me.Btn_SetHighlightColour.Name = "Btn_SetHighlightColour"
        Me.Btn_SetHighlightColour.Size = New System.Drawing.Size(50, 21)
        Me.Btn_SetHighlightColour.TabIndex = 123
        Me.Btn_SetHighlightColour.Text = "Colour" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.ToolTip1.SetToolTip(Me.Btn_SetHighlightColour, "Open the colour dialogue box to" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "select a new background colour")
        Me.Btn_SetHighlightColour.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(79, 128)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(20, 12)
        Me.Label15.TabIndex = 98
        Me.Label15.Text = "150"
        '
        'Lab_TB050
        '
        Me.Lab_TB050.AutoSize = True
        Me.Lab_TB050.BackColor = System.Drawing.Color.Transparent
        Me.Lab_TB050.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lab_TB050.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_TB050.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_TB050.Location = New System.Drawing.Point(24, 128)
        Me.Lab_TB050.Name = "Lab_TB050"
        Me.Lab_TB050.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lab_TB050.Size = New System.Drawing.Size(15, 12)
        Me.Lab_TB050.TabIndex = 98
        Me.Lab_TB050.Text = "50"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(109, 128)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(20, 12)
        Me.Label13.TabIndex = 98
        Me.Label13.Text = "200"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(169, 128)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(20, 12)
        Me.Label14.TabIndex = 98
        Me.Label14.Text = "300"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(139, 128)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(20, 12)
        Me.Label12.TabIndex = 98
        Me.Label12.Text = "250"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(229, 128)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(20, 12)
        Me.Label16.TabIndex = 98
        Me.Label16.Text = "400"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(199, 128)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(20, 12)
        Me.Label7.TabIndex = 98
        Me.Label7.Text = "350"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(269, 30)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(54, 12)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Click to test"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lab_TB100
        '
        Me.Lab_TB100.AutoSize = True
        Me.Lab_TB100.BackColor = System.Drawing.Color.Transparent
        Me.Lab_TB100.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lab_TB100.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_TB100.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_TB100.Location = New System.Drawing.Point(49, 128)
        Me.Lab_TB100.Name = "Lab_TB100"
        Me.Lab_TB100.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lab_TB100.Size = New System.Drawing.Size(20, 12)
        Me.Lab_TB100.TabIndex = 98
        Me.Lab_TB100.Text = "100"
        '
        'Trk_Preview
        '
        Me.Trk_Preview.LargeChange = 25
        Me.Trk_Preview.Location = New System.Drawing.Point(18, 96)
        Me.Trk_Preview.Maximum = 400
        Me.Trk_Preview.Minimum = 50
        Me.Trk_Preview.Name = "Trk_Preview"
        Me.Trk_Preview.Size = New System.Drawing.Size(234, 45)
        Me.Trk_Preview.SmallChange = 25
        Me.Trk_Preview.TabIndex = 99
        Me.Trk_Preview.TickFrequency = 50
        Me.ToolTip1.SetToolTip(Me.Trk_Preview, "The slider sets the Preview size when you click the preview button. This" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "setting is updated" & _
                " to the on-screen size every time you close a Preview")
        Me.Trk_Preview.Value = 50
        '
        'Notes_1
        '
        Me.Notes_1.AutoSize = True
        Me.Notes_1.BackColor = System.Drawing.Color.Transparent
        Me.Notes_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Notes_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Notes_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Notes_1.Location = New System.Drawing.Point(21, 78)
        Me.Notes_1.Name = "Notes_1"
        Me.Notes_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Notes_1.Size = New System.Drawing.Size(186, 13)
        Me.Notes_1.TabIndex = 98
        Me.Notes_1.Text = "Print Preview initial % size on-screen ="
        '
        'Lab_TrackBarVal
        '
        Me.Lab_TrackBarVal.AutoSize = True
        Me.Lab_TrackBarVal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_TrackBarVal.ForeColor = System.Drawing.Color.MediumBlue
        Me.Lab_TrackBarVal.Location = New System.Drawing.Point(203, 76)
        Me.Lab_TrackBarVal.Name = "Lab_TrackBarVal"
        Me.Lab_TrackBarVal.Size = New System.Drawing.Size(39, 15)
        Me.Lab_TrackBarVal.TabIndex = 3
        Me.Lab_TrackBarVal.Text = "100%"
        '
        'Chk_PrintDirect
        '
        Me.Chk_PrintDirect.AutoSize = True
        Me.Chk_PrintDirect.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_PrintDirect.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Chk_PrintDirect.Location = New System.Drawing.Point(18, 27)
        Me.Chk_PrintDirect.Name = "Chk_PrintDirect"
        Me.Chk_PrintDirect.Size = New System.Drawing.Size(229, 43)
        Me.Chk_PrintDirect.TabIndex = 1
        Me.Chk_PrintDirect.Text = Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Print directly to the default Printer" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "The Windows prin" & _
            "ter dialogue is not shown"
        Me.ToolTip1.SetToolTip(Me.Chk_PrintDirect, "If this box is ticked printed reports will be sent direct to the default printer w" & _
                "hen a" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Print button is clicked. If not ticked the usual Windows printer selection di" & _
                "alog is shown")
        Me.Chk_PrintDirect.UseVisualStyleBackColor = True
        '
        'Chk_PrintAltBG
        '
        Me.Chk_PrintAltBG.AutoSize = True
        Me.Chk_PrintAltBG.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Chk_PrintAltBG.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_PrintAltBG.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Chk_PrintAltBG.Location = New System.Drawing.Point(18, 135)
        Me.Chk_PrintAltBG.Name = "Chk_PrintAltBG"
        Me.Chk_PrintAltBG.Size = New System.Drawing.Size(156, 69)
        Me.Chk_PrintAltBG.TabIndex = 122
        Me.Chk_PrintAltBG.Text = Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Add highlight colour strips" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "for con" & _
            "trast / easy reading" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "behind alternate report lines"
        Me.ToolTip1.SetToolTip(Me.Chk_PrintAltBG, "Enhance or simplify reading" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "of printed Output reports")
        Me.Chk_PrintAltBG.UseVisualStyleBackColor = True
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'Btn_AutoUpdateTypes
        '
        Me.Btn_AutoUpdateTypes.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_AutoUpdateTypes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_AutoUpdateTypes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn_AutoUpdateTypes.Location = New System.Drawing.Point(201, 34)
        Me.Btn_AutoUpdateTypes.Name = "Btn_AutoUpdateTypes"
        Me.Btn_AutoUpdateTypes.Size = New System.Drawing.Size(124, 21)
        Me.Btn_AutoUpdateTypes.TabIndex = 6
        Me.Btn_AutoUpdateTypes.Text = "Update your local list"
        Me.ToolTip1.SetToolTip(Me.Btn_AutoUpdateTypes, "Click to automatically add any A/c types in the current CIVA" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "list that are not already in your" & _
                " computers local DRARATIA list")
        Me.Btn_AutoUpdateTypes.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(19, 34)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(169, 26)
        Me.Label11.TabIndex = 5
        Me.Label11.Text = "Auto-Update your local DRARATIA A/c" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "types list from the current CIVA list"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(19, 68)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(158, 26)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Edit / copy / paste between the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "DRARATIA and CIVA A/c type lists"
        '
        'Btn_ACROlist
        '
        Me.Btn_ACROlist.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_ACROlist.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_ACROlist.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn_ACROlist.Location = New System.Drawing.Point(201, 72)
        Me.Btn_ACROlist.Name = "Btn_ACROlist"
        Me.Btn_ACROlist.Size = New System.Drawing.Size(60, 21)
        Me.Btn_ACROlist.TabIndex = 4
        Me.Btn_ACROlist.Text = "DRARATIA list"
        Me.ToolTip1.SetToolTip(Me.Btn_ACROlist, resources.GetString("Btn_ACROlist.ToolTip"))
        Me.Btn_ACROlist.UseVisualStyleBackColor = True
        '
        'Btn_CIVAlist
        '
        Me.Btn_CIVAlist.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_CIVAlist.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_CIVAlist.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn_CIVAlist.Location = New System.Drawing.Point(267, 72)
        Me.Btn_CIVAlist.Name = "Btn_CIVAlist"
        Me.Btn_CIVAlist.Size = New System.Drawing.Size(58, 21)
        Me.Btn_CIVAlist.TabIndex = 4
        Me.Btn_CIVAlist.Text = "CIVA list"
        Me.ToolTip1.SetToolTip(Me.Btn_CIVAlist, resources.GetString("Btn_CIVAlist.ToolTip"))
        Me.Btn_CIVAlist.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(19, 105)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(229, 26)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Default A/c Registration or Tail Number prefix," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    eg. ""G-""  or ""N"". You " & _
            "can enter up to 4 chrs."
        '
        'Txt_RegPrefix
        '
        Me.Txt_RegPrefix.BackColor = System.Drawing.Color.Ivory
        Me.Txt_RegPrefix.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_RegPrefix.Location = New System.Drawing.Point(289, 108)
        Me.Txt_RegPrefix.MaxLength = 4
        Me.Txt_RegPrefix.Name = "Txt_RegPrefix"
        Me.Txt_RegPrefix.Size = New System.Drawing.Size(36, 20)
        Me.Txt_RegPrefix.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.Txt_RegPrefix, "The text here sets the auto-entered aeroplane registration mark" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "prefix during Pilot reg" & _
                "istration. This is 'G-' in the UK, 'N' in the USA etc.")
        '
        'Rad_UTF8
        '
        Me.Rad_UTF8.AutoSize = True
        Me.Rad_UTF8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rad_UTF8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Rad_UTF8.Location = New System.Drawing.Point(16, 36)
        Me.Rad_UTF8.Name = "Rad_UTF8"
        Me.Rad_UTF8.Size = New System.Drawing.Size(306, 30)
        Me.Rad_UTF8.TabIndex = 0
        Me.Rad_UTF8.TabStop = True
        Me.Rad_UTF8.Text = "UTF-8 encoding. Characters are filed in 1-4 byte 8-bit format" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "suitable to display most Pi" & _
            "lots nationalities, A/c types etc."
        Me.ToolTip1.SetToolTip(Me.Rad_UTF8, "Suitable for use in most European, US, African and" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Russian locations using Latin or Cyrillic " & _
                "character sets")
        Me.Rad_UTF8.UseVisualStyleBackColor = True
        '
        'Rad_Unicode
        '
        Me.Rad_Unicode.AutoSize = True
        Me.Rad_Unicode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rad_Unicode.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Rad_Unicode.Location = New System.Drawing.Point(17, 72)
        Me.Rad_Unicode.Name = "Rad_Unicode"
        Me.Rad_Unicode.Size = New System.Drawing.Size(301, 43)
        Me.Rad_Unicode.TabIndex = 0
        Me.Rad_Unicode.TabStop = True
        Me.Rad_Unicode.Text = "Unicode encoding. Characters are filed in variable 2-4 byte" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "16-32 bit format that is s" & _
            "uitable to display more complex" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "text types, A/c types that include ch" & _
            "aracter accents etc."
        Me.ToolTip1.SetToolTip(Me.Rad_Unicode, "May be necessary for locations that demand extended" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "character sets, eg. for far-eastern & Ch" & _
                "inese countries")
        Me.Rad_Unicode.UseVisualStyleBackColor = True
        '
        'Btn_DefaultFormHeaders
        '
        Me.Btn_DefaultFormHeaders.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_DefaultFormHeaders.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn_DefaultFormHeaders.Location = New System.Drawing.Point(18, 56)
        Me.Btn_DefaultFormHeaders.Name = "Btn_DefaultFormHeaders"
        Me.Btn_DefaultFormHeaders.Size = New System.Drawing.Size(103, 21)
        Me.Btn_DefaultFormHeaders.TabIndex = 217
        Me.Btn_DefaultFormHeaders.Text = "Reset to defaults"
        Me.ToolTip1.SetToolTip(Me.Btn_DefaultFormHeaders, "Set all DRARATIA's form header" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "strips to the default colours")
        Me.Btn_DefaultFormHeaders.UseVisualStyleBackColor = True
        '
        'Btn_HeaderStripText
        '
        Me.Btn_HeaderStripText.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_HeaderStripText.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Btn_HeaderStripText.Location = New System.Drawing.Point(18, 106)
        Me.Btn_HeaderStripText.Name = "Btn_HeaderStripText"
        Me.Btn_HeaderStripText.Size = New System.Drawing.Size(103, 21)
        Me.Btn_HeaderStripText.TabIndex = 217
        Me.Btn_HeaderStripText.Text = "Other text colour"
        Me.ToolTip1.SetToolTip(Me.Btn_HeaderStripText, "Set a new text colour for" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "DRARATIA's form header strips")
        Me.Btn_HeaderStripText.UseVisualStyleBackColor = True
        '
        'Btn_HeaderStripBackground
        '
        Me.Btn_HeaderStripBackground.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_HeaderStripBackground.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Btn_HeaderStripBackground.Location = New System.Drawing.Point(18, 129)
        Me.Btn_HeaderStripBackground.Name = "Btn_HeaderStripBackground"
        Me.Btn_HeaderStripBackground.Size = New System.Drawing.Size(103, 21)
        Me.Btn_HeaderStripBackground.TabIndex = 217
        Me.Btn_HeaderStripBackground.Text = "Other background"
        Me.ToolTip1.SetToolTip(Me.Btn_HeaderStripBackground, "Set a new background colour" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "for DRARATIA's form header strips")
        Me.Btn_HeaderStripBackground.UseVisualStyleBackColor = True
        '
        'Pbx_Help
        '
        Me.Pbx_Help.BackgroundImage = CType(resources.GetObject("Pbx_Help.BackgroundImage"), System.Drawing.Image)
        Me.Pbx_Help.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Pbx_Help.Location = New System.Drawing.Point(302, 37)
        Me.Pbx_Help.Name = "Pbx_Help"
        Me.Pbx_Help.Size = New System.Drawing.Size(23, 23)
        Me.Pbx_Help.TabIndex = 595
        Me.Pbx_Help.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Pbx_Help, "Get some Help for this form")
        '
        'Pbx_Landscape
        '
        Me.Pbx_Landscape.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Pbx_Landscape.Image = CType(resources.GetObject("Pbx_Landscape.Image"), System.Drawing.Image)
        Me.Pbx_Landscape.Location = New System.Drawing.Point(267, 110)
        Me.Pbx_Landscape.Name = "Pbx_Landscape"
        Me.Pbx_Landscape.Size = New System.Drawing.Size(61, 43)
        Me.Pbx_Landscape.TabIndex = 220
        Me.Pbx_Landscape.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Pbx_Landscape, "Click this to see an example Landscape" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "page in the DRARATIA Preview system")
        '
        'Pbx_Portrait
        '
        Me.Pbx_Portrait.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Pbx_Portrait.Image = CType(resources.GetObject("Pbx_Portrait.Image"), System.Drawing.Image)
        Me.Pbx_Portrait.Location = New System.Drawing.Point(276, 46)
        Me.Pbx_Portrait.Name = "Pbx_Portrait"
        Me.Pbx_Portrait.Size = New System.Drawing.Size(43, 61)
        Me.Pbx_Portrait.TabIndex = 219
        Me.Pbx_Portrait.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Pbx_Portrait, "Click this to see an example Portrait" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "page in the DRARATIA Preview system")
        '
        'Txt_ResRepPrefix
        '
        Me.Txt_ResRepPrefix.BackColor = System.Drawing.Color.Ivory
        Me.Txt_ResRepPrefix.Location = New System.Drawing.Point(130, 37)
        Me.Txt_ResRepPrefix.MaxLength = 50
        Me.Txt_ResRepPrefix.Name = "Txt_ResRepPrefix"
        Me.Txt_ResRepPrefix.Size = New System.Drawing.Size(199, 20)
        Me.Txt_ResRepPrefix.TabIndex = 595
        Me.ToolTip1.SetToolTip(Me.Txt_ResRepPrefix, "This is the prefix for printed and web Results Reports headings." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "It precede" & _
                "s the text that is entered into the Reports Manager, and" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "can be from z" & _
                "ero length (i.e. blank) up to 50 characters long.")
        '
        'Txt_SeqRepPrefix
        '
        Me.Txt_SeqRepPrefix.BackColor = System.Drawing.Color.Ivory
        Me.Txt_SeqRepPrefix.Location = New System.Drawing.Point(130, 62)
        Me.Txt_SeqRepPrefix.MaxLength = 50
        Me.Txt_SeqRepPrefix.Name = "Txt_SeqRepPrefix"
        Me.Txt_SeqRepPrefix.Size = New System.Drawing.Size(199, 20)
        Me.Txt_SeqRepPrefix.TabIndex = 595
        Me.ToolTip1.SetToolTip(Me.Txt_SeqRepPrefix, resources.GetString("Txt_SeqRepPrefix.ToolTip"))
        '
        'Rad_EnableEditing
        '
        Me.Rad_EnableEditing.AutoSize = True
        Me.Rad_EnableEditing.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Rad_EnableEditing.Location = New System.Drawing.Point(109, 92)
        Me.Rad_EnableEditing.Name = "Rad_EnableEditing"
        Me.Rad_EnableEditing.Size = New System.Drawing.Size(58, 17)
        Me.Rad_EnableEditing.TabIndex = 596
        Me.Rad_EnableEditing.TabStop = True
        Me.Rad_EnableEditing.Text = "Enable"
        Me.ToolTip1.SetToolTip(Me.Rad_EnableEditing, "Output titles will be displayed so their text can" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "be edited each time the report is requ" & _
                "ested.")
        Me.Rad_EnableEditing.UseVisualStyleBackColor = True
        '
        'Rad_DisableEditing
        '
        Me.Rad_DisableEditing.AutoSize = True
        Me.Rad_DisableEditing.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Rad_DisableEditing.Location = New System.Drawing.Point(167, 92)
        Me.Rad_DisableEditing.Name = "Rad_DisableEditing"
        Me.Rad_DisableEditing.Size = New System.Drawing.Size(60, 17)
        Me.Rad_DisableEditing.TabIndex = 596
        Me.Rad_DisableEditing.TabStop = True
        Me.Rad_DisableEditing.Text = "Disable"
        Me.ToolTip1.SetToolTip(Me.Rad_DisableEditing, "Output titles will not be displayed for their text" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to be edited each time the report is req" & _
                "uested.")
        Me.Rad_DisableEditing.UseVisualStyleBackColor = True
        '
        'Chk_UseThePZ
        '
        Me.Chk_UseThePZ.AutoSize = True
        Me.Chk_UseThePZ.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Chk_UseThePZ.Location = New System.Drawing.Point(254, 93)
        Me.Chk_UseThePZ.Name = "Chk_UseThePZ"
        Me.Chk_UseThePZ.Size = New System.Drawing.Size(80, 17)
        Me.Chk_UseThePZ.TabIndex = 597
        Me.Chk_UseThePZ.Text = "Use the PZ"
        Me.ToolTip1.SetToolTip(Me.Chk_UseThePZ, "When checked DRARATIA will continue" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to make the PZ (Perception Zero)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "avai" & _
                "lable as a usable judging grade")
        Me.Chk_UseThePZ.UseVisualStyleBackColor = True
        '
        'Lab_FileBuild
        '
        Me.Lab_FileBuild.AutoSize = True
        Me.Lab_FileBuild.ContextMenuStrip = Me.Ctx_DOBmod
        Me.Lab_FileBuild.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_FileBuild.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_FileBuild.Location = New System.Drawing.Point(13, 34)
        Me.Lab_FileBuild.Name = "Lab_FileBuild"
        Me.Lab_FileBuild.Size = New System.Drawing.Size(264, 52)
        Me.Lab_FileBuild.TabIndex = 119
        Me.Lab_FileBuild.Text = "Filename ..." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Created using DRARATIA build:   12-34-56" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Unique Reference Number:  1211142" & _
            "35901" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "File DOB was 23:59:01 on Sunday December 11 2014"
        '
        'Ctx_DOBmod
        '
        Me.Ctx_DOBmod.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DOBmod})
        Me.Ctx_DOBmod.Name = "ContextMenuStrip"
        Me.Ctx_DOBmod.Size = New System.Drawing.Size(130, 26)
        '
        'DOBmod
        '
        Me.DOBmod.Name = "DOBmod"
        Me.DOBmod.Size = New System.Drawing.Size(129, 22)
        Me.DOBmod.Text = "Reset DOB"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Pbx_Landscape)
        Me.Panel2.Controls.Add(Me.Pbx_Portrait)
        Me.Panel2.Controls.Add(Me.Rad_Place)
        Me.Panel2.Controls.Add(Me.Rad_Rank)
        Me.Panel2.Controls.Add(Me.Btn_DefaultHighlightColour)
        Me.Panel2.Controls.Add(Me.HdrStrip_Printing)
        Me.Panel2.Controls.Add(Me.Panel_Highlighter)
        Me.Panel2.Controls.Add(Me.Chk_PrintDirect)
        Me.Panel2.Controls.Add(Me.Btn_SetHighlightColour)
        Me.Panel2.Controls.Add(Me.Lab_TrackBarVal)
        Me.Panel2.Controls.Add(Me.Label15)
        Me.Panel2.Controls.Add(Me.Label22)
        Me.Panel2.Controls.Add(Me.Notes_1)
        Me.Panel2.Controls.Add(Me.Lab_TB050)
        Me.Panel2.Controls.Add(Me.Label13)
        Me.Panel2.Controls.Add(Me.Lab_TB100)
        Me.Panel2.Controls.Add(Me.Label14)
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.Label16)
        Me.Panel2.Controls.Add(Me.Trk_Preview)
        Me.Panel2.Controls.Add(Me.Chk_PrintAltBG)
        Me.Panel2.Location = New System.Drawing.Point(7, 7)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(335, 240)
        Me.Panel2.TabIndex = 594
        '
        'Rad_Place
        '
        Me.Rad_Place.AutoSize = True
        Me.Rad_Place.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Rad_Place.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Rad_Place.Location = New System.Drawing.Point(267, 211)
        Me.Rad_Place.Name = "Rad_Place"
        Me.Rad_Place.Size = New System.Drawing.Size(62, 17)
        Me.Rad_Place.TabIndex = 218
        Me.Rad_Place.TabStop = True
        Me.Rad_Place.Text = """Place"""
        Me.Rad_Place.UseVisualStyleBackColor = True
        '
        'Rad_Rank
        '
        Me.Rad_Rank.AutoSize = True
        Me.Rad_Rank.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Rad_Rank.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Rad_Rank.Location = New System.Drawing.Point(193, 211)
        Me.Rad_Rank.Name = "Rad_Rank"
        Me.Rad_Rank.Size = New System.Drawing.Size(61, 17)
        Me.Rad_Rank.TabIndex = 217
        Me.Rad_Rank.TabStop = True
        Me.Rad_Rank.Text = """Rank"""
        Me.Rad_Rank.UseVisualStyleBackColor = True
        '
        'HdrStrip_Printing
        '
        Me.HdrStrip_Printing.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HdrStrip_Printing.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HdrStrip_Printing.ForeColor = System.Drawing.Color.White
        Me.HdrStrip_Printing.Location = New System.Drawing.Point(0, 0)
        Me.HdrStrip_Printing.Name = "HdrStrip_Printing"
        Me.HdrStrip_Printing.Size = New System.Drawing.Size(334, 23)
        Me.HdrStrip_Printing.TabIndex = 216
        Me.HdrStrip_Printing.Text = "   Print Output:"
        Me.HdrStrip_Printing.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label22.Location = New System.Drawing.Point(16, 213)
        Me.Label22.Name = "Label22"
        Me.Label22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label22.Size = New System.Drawing.Size(165, 13)
        Me.Label22.TabIndex = 98
        Me.Label22.Text = "Title text for Rank Order columns:"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Btn_DefaultFormHeaders)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.HdrStrip_HeaderColour)
        Me.Panel1.Controls.Add(Me.Btn_HeaderStripBackground)
        Me.Panel1.Controls.Add(Me.Btn_HeaderStripText)
        Me.Panel1.Controls.Add(Me.Lab_BgColour)
        Me.Panel1.Controls.Add(Me.Label21)
        Me.Panel1.Controls.Add(Me.Lab_DefaultBg)
        Me.Panel1.Controls.Add(Me.Label19)
        Me.Panel1.Controls.Add(Me.Lab_TxColour)
        Me.Panel1.Controls.Add(Me.Label20)
        Me.Panel1.Controls.Add(Me.Lab_DefaultTx)
        Me.Panel1.Controls.Add(Me.Label17)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Location = New System.Drawing.Point(7, 252)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(335, 164)
        Me.Panel1.TabIndex = 594
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(19, 35)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(102, 18)
        Me.Label9.TabIndex = 216
        Me.Label9.Text = "Default colours:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HdrStrip_HeaderColour
        '
        Me.HdrStrip_HeaderColour.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HdrStrip_HeaderColour.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HdrStrip_HeaderColour.ForeColor = System.Drawing.Color.White
        Me.HdrStrip_HeaderColour.Location = New System.Drawing.Point(0, 0)
        Me.HdrStrip_HeaderColour.Name = "HdrStrip_HeaderColour"
        Me.HdrStrip_HeaderColour.Size = New System.Drawing.Size(334, 23)
        Me.HdrStrip_HeaderColour.TabIndex = 216
        Me.HdrStrip_HeaderColour.Text = "   Reset all DRARATIA Form header-strip colours:"
        Me.HdrStrip_HeaderColour.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lab_BgColour
        '
        Me.Lab_BgColour.AutoSize = True
        Me.Lab_BgColour.BackColor = System.Drawing.Color.Transparent
        Me.Lab_BgColour.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lab_BgColour.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_BgColour.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_BgColour.Location = New System.Drawing.Point(209, 133)
        Me.Lab_BgColour.Name = "Lab_BgColour"
        Me.Lab_BgColour.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lab_BgColour.Size = New System.Drawing.Size(101, 13)
        Me.Lab_BgColour.TabIndex = 98
        Me.Lab_BgColour.Text = "Detected RGB data"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(130, 133)
        Me.Label21.Name = "Label21"
        Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label21.Size = New System.Drawing.Size(64, 13)
        Me.Label21.TabIndex = 98
        Me.Label21.Text = "Set now . . ."
        '
        'Lab_DefaultBg
        '
        Me.Lab_DefaultBg.AutoSize = True
        Me.Lab_DefaultBg.BackColor = System.Drawing.Color.Transparent
        Me.Lab_DefaultBg.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lab_DefaultBg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_DefaultBg.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_DefaultBg.Location = New System.Drawing.Point(209, 60)
        Me.Lab_DefaultBg.Name = "Lab_DefaultBg"
        Me.Lab_DefaultBg.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lab_DefaultBg.Size = New System.Drawing.Size(102, 13)
        Me.Lab_DefaultBg.TabIndex = 98
        Me.Lab_DefaultBg.Text = "R=11, G=90, B=138"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(130, 60)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(68, 13)
        Me.Label19.TabIndex = 98
        Me.Label19.Text = "Background:"
        '
        'Lab_TxColour
        '
        Me.Lab_TxColour.AutoSize = True
        Me.Lab_TxColour.BackColor = System.Drawing.Color.Transparent
        Me.Lab_TxColour.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lab_TxColour.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_TxColour.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_TxColour.Location = New System.Drawing.Point(209, 110)
        Me.Lab_TxColour.Name = "Lab_TxColour"
        Me.Lab_TxColour.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lab_TxColour.Size = New System.Drawing.Size(101, 13)
        Me.Lab_TxColour.TabIndex = 98
        Me.Lab_TxColour.Text = "Detected RGB data"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(130, 109)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label20.Size = New System.Drawing.Size(64, 13)
        Me.Label20.TabIndex = 98
        Me.Label20.Text = "Set now . . ."
        '
        'Lab_DefaultTx
        '
        Me.Lab_DefaultTx.AutoSize = True
        Me.Lab_DefaultTx.BackColor = System.Drawing.Color.Transparent
        Me.Lab_DefaultTx.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lab_DefaultTx.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_DefaultTx.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_DefaultTx.Location = New System.Drawing.Point(209, 38)
        Me.Lab_DefaultTx.Name = "Lab_DefaultTx"
        Me.Lab_DefaultTx.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lab_DefaultTx.Size = New System.Drawing.Size(114, 13)
        Me.Lab_DefaultTx.TabIndex = 98
        Me.Lab_DefaultTx.Text = "R=255, G=255, B=210"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(130, 38)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(31, 13)
        Me.Label17.TabIndex = 98
        Me.Label17.Text = "Text:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(17, 87)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(211, 13)
        Me.Label4.TabIndex = 98
        Me.Label4.Text = "Or - set your own Form header strip colours:"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.HdrStrip_Sounds)
        Me.Panel4.Controls.Add(Me.Chk_MarkWrongKey)
        Me.Panel4.Controls.Add(Me.Btn_NextJudge)
        Me.Panel4.Controls.Add(Me.Chk_MarkTen)
        Me.Panel4.Controls.Add(Me.Chk_NextJudge)
        Me.Panel4.Controls.Add(Me.Chk_MarkHZ)
        Me.Panel4.Controls.Add(Me.Btn_HZ)
        Me.Panel4.Controls.Add(Me.Btn_WrongKey)
        Me.Panel4.Controls.Add(Me.Btn_Ten)
        Me.Panel4.Location = New System.Drawing.Point(349, 7)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(345, 93)
        Me.Panel4.TabIndex = 594
        '
        'HdrStrip_Sounds
        '
        Me.HdrStrip_Sounds.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HdrStrip_Sounds.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HdrStrip_Sounds.ForeColor = System.Drawing.Color.White
        Me.HdrStrip_Sounds.Location = New System.Drawing.Point(0, 0)
        Me.HdrStrip_Sounds.Name = "HdrStrip_Sounds"
        Me.HdrStrip_Sounds.Size = New System.Drawing.Size(344, 23)
        Me.HdrStrip_Sounds.TabIndex = 216
        Me.HdrStrip_Sounds.Text = "   Sounds for Marks entry and playback"
        Me.HdrStrip_Sounds.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.Btn_AutoUpdateTypes)
        Me.Panel5.Controls.Add(Me.HdrStrip_AcTypes)
        Me.Panel5.Controls.Add(Me.Label11)
        Me.Panel5.Controls.Add(Me.Label1)
        Me.Panel5.Controls.Add(Me.Btn_ACROlist)
        Me.Panel5.Controls.Add(Me.Txt_RegPrefix)
        Me.Panel5.Controls.Add(Me.Btn_CIVAlist)
        Me.Panel5.Controls.Add(Me.Label2)
        Me.Panel5.Location = New System.Drawing.Point(7, 421)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(335, 144)
        Me.Panel5.TabIndex = 594
        '
        'HdrStrip_AcTypes
        '
        Me.HdrStrip_AcTypes.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HdrStrip_AcTypes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HdrStrip_AcTypes.ForeColor = System.Drawing.Color.White
        Me.HdrStrip_AcTypes.Location = New System.Drawing.Point(0, 0)
        Me.HdrStrip_AcTypes.Name = "HdrStrip_AcTypes"
        Me.HdrStrip_AcTypes.Size = New System.Drawing.Size(334, 23)
        Me.HdrStrip_AcTypes.TabIndex = 216
        Me.HdrStrip_AcTypes.Text = "   A/c type and A/c Reg / Tail Number prefix:"
        Me.HdrStrip_AcTypes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.Rad_Unicode)
        Me.Panel6.Controls.Add(Me.HdrStrip_WebEncoding)
        Me.Panel6.Controls.Add(Me.Rad_UTF8)
        Me.Panel6.Location = New System.Drawing.Point(349, 236)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(345, 130)
        Me.Panel6.TabIndex = 594
        '
        'HdrStrip_WebEncoding
        '
        Me.HdrStrip_WebEncoding.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HdrStrip_WebEncoding.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HdrStrip_WebEncoding.ForeColor = System.Drawing.Color.White
        Me.HdrStrip_WebEncoding.Location = New System.Drawing.Point(0, 0)
        Me.HdrStrip_WebEncoding.Name = "HdrStrip_WebEncoding"
        Me.HdrStrip_WebEncoding.Size = New System.Drawing.Size(344, 23)
        Me.HdrStrip_WebEncoding.TabIndex = 216
        Me.HdrStrip_WebEncoding.Text = "   Web file output encoding:"
        Me.HdrStrip_WebEncoding.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.Pan_Dob)
        Me.Panel7.Controls.Add(Me.Lab_OriginalFilename)
        Me.Panel7.Controls.Add(Me.Pbx_Help)
        Me.Panel7.Controls.Add(Me.Lab_FileBuild)
        Me.Panel7.Controls.Add(Me.HdrStrip_FileDetails)
        Me.Panel7.Controls.Add(Me.Label24)
        Me.Panel7.Location = New System.Drawing.Point(349, 498)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(345, 134)
        Me.Panel7.TabIndex = 594
        '
        'Pan_Dob
        '
        Me.Pan_Dob.Controls.Add(Me.Btn_Exit)
        Me.Pan_Dob.Controls.Add(Me.Btn_Dob)
        Me.Pan_Dob.Controls.Add(Me.TxtDobMod)
        Me.Pan_Dob.Location = New System.Drawing.Point(246, 29)
        Me.Pan_Dob.Name = "Pan_Dob"
        Me.Pan_Dob.Size = New System.Drawing.Size(56, 50)
        Me.Pan_Dob.TabIndex = 598
        '
        'Btn_Exit
        '
        Me.Btn_Exit.ForeColor = System.Drawing.Color.Black
        Me.Btn_Exit.Location = New System.Drawing.Point(28, 2)
        Me.Btn_Exit.Name = "Btn_Exit"
        Me.Btn_Exit.Size = New System.Drawing.Size(25, 22)
        Me.Btn_Exit.TabIndex = 599
        Me.Btn_Exit.Text = "N"
        Me.Btn_Exit.UseVisualStyleBackColor = True
        '
        'Btn_Dob
        '
        Me.Btn_Dob.ForeColor = System.Drawing.Color.Black
        Me.Btn_Dob.Location = New System.Drawing.Point(2, 2)
        Me.Btn_Dob.Name = "Btn_Dob"
        Me.Btn_Dob.Size = New System.Drawing.Size(25, 22)
        Me.Btn_Dob.TabIndex = 598
        Me.Btn_Dob.Text = "Y"
        Me.Btn_Dob.UseVisualStyleBackColor = True
        '
        'TxtDobMod
        '
        Me.TxtDobMod.Location = New System.Drawing.Point(2, 26)
        Me.TxtDobMod.MaxLength = 6
        Me.TxtDobMod.Name = "TxtDobMod"
        Me.TxtDobMod.Size = New System.Drawing.Size(51, 20)
        Me.TxtDobMod.TabIndex = 597
        Me.TxtDobMod.Text = "123456"
        Me.TxtDobMod.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TxtDobMod.WordWrap = False
        '
        'Lab_OriginalFilename
        '
        Me.Lab_OriginalFilename.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_OriginalFilename.Location = New System.Drawing.Point(14, 110)
        Me.Lab_OriginalFilename.Name = "Lab_OriginalFilename"
        Me.Lab_OriginalFilename.Size = New System.Drawing.Size(323, 17)
        Me.Lab_OriginalFilename.TabIndex = 596
        Me.Lab_OriginalFilename.Text = "Label23"
        '
        'HdrStrip_FileDetails
        '
        Me.HdrStrip_FileDetails.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HdrStrip_FileDetails.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HdrStrip_FileDetails.ForeColor = System.Drawing.Color.White
        Me.HdrStrip_FileDetails.Location = New System.Drawing.Point(0, 0)
        Me.HdrStrip_FileDetails.Name = "HdrStrip_FileDetails"
        Me.HdrStrip_FileDetails.Size = New System.Drawing.Size(344, 23)
        Me.HdrStrip_FileDetails.TabIndex = 216
        Me.HdrStrip_FileDetails.Text = "   Details for this contest file:"
        Me.HdrStrip_FileDetails.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24.Location = New System.Drawing.Point(14, 95)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(312, 12)
        Me.Label24.TabIndex = 98
        Me.Label24.Text = "Original filename used for Sequence Images and the ftp client file status log:"
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.Txt_RtsDelimeter)
        Me.Panel8.Controls.Add(Me.Label10)
        Me.Panel8.Controls.Add(Me.HdrStrip_RTS)
        Me.Panel8.Location = New System.Drawing.Point(7, 570)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(335, 62)
        Me.Panel8.TabIndex = 594
        '
        'Txt_RtsDelimeter
        '
        Me.Txt_RtsDelimeter.BackColor = System.Drawing.Color.Ivory
        Me.Txt_RtsDelimeter.Location = New System.Drawing.Point(296, 32)
        Me.Txt_RtsDelimeter.MaxLength = 3
        Me.Txt_RtsDelimeter.Name = "Txt_RtsDelimeter"
        Me.Txt_RtsDelimeter.Size = New System.Drawing.Size(29, 20)
        Me.Txt_RtsDelimeter.TabIndex = 595
        Me.Txt_RtsDelimeter.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Txt_RtsDelimeter.WordWrap = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(17, 35)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(268, 13)
        Me.Label10.TabIndex = 119
        Me.Label10.Text = "Default: semicolon ASCII (059).  Enter the number here:"
        '
        'HdrStrip_RTS
        '
        Me.HdrStrip_RTS.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HdrStrip_RTS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HdrStrip_RTS.ForeColor = System.Drawing.Color.White
        Me.HdrStrip_RTS.Location = New System.Drawing.Point(0, 0)
        Me.HdrStrip_RTS.Name = "HdrStrip_RTS"
        Me.HdrStrip_RTS.Size = New System.Drawing.Size(334, 23)
        Me.HdrStrip_RTS.TabIndex = 216
        Me.HdrStrip_RTS.Text = "   Remote Tablet System XML file delimiter:"
        Me.HdrStrip_RTS.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Chk_UseThePZ)
        Me.Panel3.Controls.Add(Me.Rad_DisableEditing)
        Me.Panel3.Controls.Add(Me.Rad_EnableEditing)
        Me.Panel3.Controls.Add(Me.Txt_SeqRepPrefix)
        Me.Panel3.Controls.Add(Me.Txt_ResRepPrefix)
        Me.Panel3.Controls.Add(Me.Label18)
        Me.Panel3.Controls.Add(Me.Label5)
        Me.Panel3.Controls.Add(Me.Label6)
        Me.Panel3.Controls.Add(Me.HdrStrip_Prefixes)
        Me.Panel3.Location = New System.Drawing.Point(349, 105)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(345, 126)
        Me.Panel3.TabIndex = 594
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(14, 65)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(115, 13)
        Me.Label18.TabIndex = 119
        Me.Label18.Text = "For Sequence Results:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(13, 94)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(95, 13)
        Me.Label5.TabIndex = 119
        Me.Label5.Text = "Output title editing:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(13, 40)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(103, 13)
        Me.Label6.TabIndex = 119
        Me.Label6.Text = "For Results Reports:"
        '
        'HdrStrip_Prefixes
        '
        Me.HdrStrip_Prefixes.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HdrStrip_Prefixes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HdrStrip_Prefixes.ForeColor = System.Drawing.Color.White
        Me.HdrStrip_Prefixes.Location = New System.Drawing.Point(0, 0)
        Me.HdrStrip_Prefixes.Name = "HdrStrip_Prefixes"
        Me.HdrStrip_Prefixes.Size = New System.Drawing.Size(344, 23)
        Me.HdrStrip_Prefixes.TabIndex = 216
        Me.HdrStrip_Prefixes.Text = "   Reports Prefixes, Title editing, Judge use of the PZ"
        Me.HdrStrip_Prefixes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel9.Controls.Add(Me.PictureBox1)
        Me.Panel9.Controls.Add(Me.Rad_KeepLogs)
        Me.Panel9.Controls.Add(Me.Rad_ClearLogs)
        Me.Panel9.Controls.Add(Me.HdrStrip_Logs)
        Me.Panel9.Controls.Add(Me.Label25)
        Me.Panel9.Location = New System.Drawing.Point(349, 371)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(345, 122)
        Me.Panel9.TabIndex = 594
        '
        'PictureBox1
        '
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(264, 69)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(61, 43)
        Me.PictureBox1.TabIndex = 220
        Me.PictureBox1.TabStop = False
        '
        'Rad_KeepLogs
        '
        Me.Rad_KeepLogs.AutoSize = True
        Me.Rad_KeepLogs.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Rad_KeepLogs.Location = New System.Drawing.Point(23, 91)
        Me.Rad_KeepLogs.Name = "Rad_KeepLogs"
        Me.Rad_KeepLogs.Size = New System.Drawing.Size(185, 17)
        Me.Rad_KeepLogs.TabIndex = 218
        Me.Rad_KeepLogs.TabStop = True
        Me.Rad_KeepLogs.Text = "Add all new log files into the folder"
        Me.Rad_KeepLogs.UseVisualStyleBackColor = True
        '
        'Rad_ClearLogs
        '
        Me.Rad_ClearLogs.AutoSize = True
        Me.Rad_ClearLogs.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Rad_ClearLogs.Location = New System.Drawing.Point(23, 72)
        Me.Rad_ClearLogs.Name = "Rad_ClearLogs"
        Me.Rad_ClearLogs.Size = New System.Drawing.Size(194, 17)
        Me.Rad_ClearLogs.TabIndex = 217
        Me.Rad_ClearLogs.TabStop = True
        Me.Rad_ClearLogs.Text = "Clear all previous log files every time"
        Me.Rad_ClearLogs.UseVisualStyleBackColor = True
        '
        'HdrStrip_Logs
        '
        Me.HdrStrip_Logs.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HdrStrip_Logs.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HdrStrip_Logs.ForeColor = System.Drawing.Color.White
        Me.HdrStrip_Logs.Location = New System.Drawing.Point(0, 0)
        Me.HdrStrip_Logs.Name = "HdrStrip_Logs"
        Me.HdrStrip_Logs.Size = New System.Drawing.Size(344, 23)
        Me.HdrStrip_Logs.TabIndex = 216
        Me.HdrStrip_Logs.Text = "   Managing and storing Log files:"
        Me.HdrStrip_Logs.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Location = New System.Drawing.Point(12, 35)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(309, 26)
        Me.Label25.TabIndex = 5
        Me.Label25.Text = "During each results calculation run the Log files folder can either" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "be cleared of a" & _
            "ll previous logs, or allowed to retain all past files."
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(533, 633)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(163, 12)
        Me.Label8.TabIndex = 595
        Me.Label8.Text = "DRARATIA is built using Visual Studio 2022"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Frm_UserSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(701, 647)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel9)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel4)
        Me.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_UserSettings"
        Me.Text = "     DRARATIA system contest settings and defaults"
        Me.Panel_Highlighter.ResumeLayout(False)
        CType(Me.Trk_Preview, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pbx_Help, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pbx_Landscape, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pbx_Portrait, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Ctx_DOBmod.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Pan_Dob.ResumeLayout(False)
        Me.Pan_Dob.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
