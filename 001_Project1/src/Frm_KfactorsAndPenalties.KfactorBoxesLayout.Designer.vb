Partial Class Frm_KfactorsAndPenalties
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'Lab_FP08
        '
        Me.Lab_FP08.BackColor = System.Drawing.Color.Transparent
        Me.Lab_FP08.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_FP08.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Lab_FP08.Location = New System.Drawing.Point(57, 171)
        Me.Lab_FP08.Name = "Lab_FP08"
        Me.Lab_FP08.Size = New System.Drawing.Size(65, 13)
        Me.Lab_FP08.TabIndex = 174
        Me.Lab_FP08.Text = "TxtFP08"
        Me.Lab_FP08.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Lab_FP08, "The FairPlay ident code for figure 8")
        '
        'Lab_FP17
        '
        Me.Lab_FP17.BackColor = System.Drawing.Color.Transparent
        Me.Lab_FP17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_FP17.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Lab_FP17.Location = New System.Drawing.Point(228, 150)
        Me.Lab_FP17.Name = "Lab_FP17"
        Me.Lab_FP17.Size = New System.Drawing.Size(65, 13)
        Me.Lab_FP17.TabIndex = 187
        Me.Lab_FP17.Text = "TxtFP17"
        Me.Lab_FP17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Lab_FP17, "The FairPlay ident code for figure 17")
        '
        'Lab_FP07
        '
        Me.Lab_FP07.BackColor = System.Drawing.Color.Transparent
        Me.Lab_FP07.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_FP07.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Lab_FP07.Location = New System.Drawing.Point(57, 150)
        Me.Lab_FP07.Name = "Lab_FP07"
        Me.Lab_FP07.Size = New System.Drawing.Size(65, 13)
        Me.Lab_FP07.TabIndex = 186
        Me.Lab_FP07.Text = "TxtFP07"
        Me.Lab_FP07.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Lab_FP07, "The FairPlay ident code for figure 7")
        '
        'Lab_FP16
        '
        Me.Lab_FP16.BackColor = System.Drawing.Color.Transparent
        Me.Lab_FP16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_FP16.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Lab_FP16.Location = New System.Drawing.Point(228, 129)
        Me.Lab_FP16.Name = "Lab_FP16"
        Me.Lab_FP16.Size = New System.Drawing.Size(65, 13)
        Me.Lab_FP16.TabIndex = 188
        Me.Lab_FP16.Text = "TxtFP16"
        Me.Lab_FP16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Lab_FP16, "The FairPlay ident code for figure 16")
        '
        'Lab_FP06
        '
        Me.Lab_FP06.BackColor = System.Drawing.Color.Transparent
        Me.Lab_FP06.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_FP06.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Lab_FP06.Location = New System.Drawing.Point(57, 129)
        Me.Lab_FP06.Name = "Lab_FP06"
        Me.Lab_FP06.Size = New System.Drawing.Size(65, 13)
        Me.Lab_FP06.TabIndex = 190
        Me.Lab_FP06.Text = "TxtFP06"
        Me.Lab_FP06.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Lab_FP06, "The FairPlay ident code for figure 6")
        '
        'Lab_FP15
        '
        Me.Lab_FP15.BackColor = System.Drawing.Color.Transparent
        Me.Lab_FP15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_FP15.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Lab_FP15.Location = New System.Drawing.Point(228, 108)
        Me.Lab_FP15.Name = "Lab_FP15"
        Me.Lab_FP15.Size = New System.Drawing.Size(65, 13)
        Me.Lab_FP15.TabIndex = 189
        Me.Lab_FP15.Text = "TxtFP15"
        Me.Lab_FP15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Lab_FP15, "The FairPlay ident code for figure 15")
        '
        'Lab_FP05
        '
        Me.Lab_FP05.BackColor = System.Drawing.Color.Transparent
        Me.Lab_FP05.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_FP05.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Lab_FP05.Location = New System.Drawing.Point(57, 108)
        Me.Lab_FP05.Name = "Lab_FP05"
        Me.Lab_FP05.Size = New System.Drawing.Size(65, 13)
        Me.Lab_FP05.TabIndex = 182
        Me.Lab_FP05.Text = "TxtFP05"
        Me.Lab_FP05.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Lab_FP05, "The FairPlay ident code for figure 5")
        '
        'Lab_FP04
        '
        Me.Lab_FP04.BackColor = System.Drawing.Color.Transparent
        Me.Lab_FP04.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_FP04.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Lab_FP04.Location = New System.Drawing.Point(57, 87)
        Me.Lab_FP04.Name = "Lab_FP04"
        Me.Lab_FP04.Size = New System.Drawing.Size(65, 13)
        Me.Lab_FP04.TabIndex = 181
        Me.Lab_FP04.Text = "TxtFP04"
        Me.Lab_FP04.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Lab_FP04, "The FairPlay ident code for figure 4")
        '
        'Lab_FP03
        '
        Me.Lab_FP03.BackColor = System.Drawing.Color.Transparent
        Me.Lab_FP03.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_FP03.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Lab_FP03.Location = New System.Drawing.Point(57, 66)
        Me.Lab_FP03.Name = "Lab_FP03"
        Me.Lab_FP03.Size = New System.Drawing.Size(65, 13)
        Me.Lab_FP03.TabIndex = 183
        Me.Lab_FP03.Text = "TxtFP03"
        Me.Lab_FP03.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Lab_FP03, "The FairPlay ident code for figure 3")
        '
        'Lab_FP02
        '
        Me.Lab_FP02.BackColor = System.Drawing.Color.Transparent
        Me.Lab_FP02.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_FP02.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Lab_FP02.Location = New System.Drawing.Point(57, 46)
        Me.Lab_FP02.Name = "Lab_FP02"
        Me.Lab_FP02.Size = New System.Drawing.Size(65, 13)
        Me.Lab_FP02.TabIndex = 185
        Me.Lab_FP02.Text = "TxtFP02"
        Me.Lab_FP02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Lab_FP02, "The FairPlay ident code for figure 2")
        '
        'Txt_Kf01
        '
        Me.Txt_Kf01.BackColor = System.Drawing.Color.Ivory
        Me.Txt_Kf01.ContextMenuStrip = Me.CtxMenuFPtags
        Me.Txt_Kf01.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Kf01.Location = New System.Drawing.Point(30, 21)
        Me.Txt_Kf01.MaxLength = 3
        Me.Txt_Kf01.Name = "Txt_Kf01"
        Me.Txt_Kf01.Size = New System.Drawing.Size(27, 20)
        Me.Txt_Kf01.TabIndex = 4
        Me.Txt_Kf01.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_Kf01, "The K-factor value for figure 1")
        '
        'CtxMenuFPtags
        '
        Me.CtxMenuFPtags.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CtxMenuFPtags.Name = "CtxMenuFPtags"
        Me.CtxMenuFPtags.ShowImageMargin = False
        Me.CtxMenuFPtags.ShowItemToolTips = False
        Me.CtxMenuFPtags.Size = New System.Drawing.Size(36, 4)
        '
        'Txt_Kf02
        '
        Me.Txt_Kf02.BackColor = System.Drawing.Color.Ivory
        Me.Txt_Kf02.ContextMenuStrip = Me.CtxMenuFPtags
        Me.Txt_Kf02.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Kf02.Location = New System.Drawing.Point(30, 42)
        Me.Txt_Kf02.MaxLength = 3
        Me.Txt_Kf02.Name = "Txt_Kf02"
        Me.Txt_Kf02.Size = New System.Drawing.Size(27, 20)
        Me.Txt_Kf02.TabIndex = 4
        Me.Txt_Kf02.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_Kf02, "The K-factor value for figure 2")
        '
        'Txt_Kf03
        '
        Me.Txt_Kf03.BackColor = System.Drawing.Color.Ivory
        Me.Txt_Kf03.ContextMenuStrip = Me.CtxMenuFPtags
        Me.Txt_Kf03.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Kf03.Location = New System.Drawing.Point(30, 63)
        Me.Txt_Kf03.MaxLength = 3
        Me.Txt_Kf03.Name = "Txt_Kf03"
        Me.Txt_Kf03.Size = New System.Drawing.Size(27, 20)
        Me.Txt_Kf03.TabIndex = 4
        Me.Txt_Kf03.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_Kf03, "The K-factor value for figure 3")
        '
        'Txt_Kf20
        '
        Me.Txt_Kf20.BackColor = System.Drawing.Color.Ivory
        Me.Txt_Kf20.ContextMenuStrip = Me.CtxMenuFPtags
        Me.Txt_Kf20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Kf20.Location = New System.Drawing.Point(201, 209)
        Me.Txt_Kf20.MaxLength = 3
        Me.Txt_Kf20.Name = "Txt_Kf20"
        Me.Txt_Kf20.Size = New System.Drawing.Size(27, 20)
        Me.Txt_Kf20.TabIndex = 22
        Me.Txt_Kf20.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_Kf20, "The K-factor value for figure 20")
        '
        'Txt_Kf04
        '
        Me.Txt_Kf04.BackColor = System.Drawing.Color.Ivory
        Me.Txt_Kf04.ContextMenuStrip = Me.CtxMenuFPtags
        Me.Txt_Kf04.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Kf04.Location = New System.Drawing.Point(30, 84)
        Me.Txt_Kf04.MaxLength = 3
        Me.Txt_Kf04.Name = "Txt_Kf04"
        Me.Txt_Kf04.Size = New System.Drawing.Size(27, 20)
        Me.Txt_Kf04.TabIndex = 6
        Me.Txt_Kf04.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_Kf04, "The K-factor value for figure 4")
        '
        'Txt_Kf19
        '
        Me.Txt_Kf19.BackColor = System.Drawing.Color.Ivory
        Me.Txt_Kf19.ContextMenuStrip = Me.CtxMenuFPtags
        Me.Txt_Kf19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Kf19.Location = New System.Drawing.Point(201, 188)
        Me.Txt_Kf19.MaxLength = 3
        Me.Txt_Kf19.Name = "Txt_Kf19"
        Me.Txt_Kf19.Size = New System.Drawing.Size(27, 20)
        Me.Txt_Kf19.TabIndex = 21
        Me.Txt_Kf19.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_Kf19, "The K-factor value for figure 19")
        '
        'Txt_Kf05
        '
        Me.Txt_Kf05.BackColor = System.Drawing.Color.Ivory
        Me.Txt_Kf05.ContextMenuStrip = Me.CtxMenuFPtags
        Me.Txt_Kf05.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Kf05.Location = New System.Drawing.Point(30, 105)
        Me.Txt_Kf05.MaxLength = 3
        Me.Txt_Kf05.Name = "Txt_Kf05"
        Me.Txt_Kf05.Size = New System.Drawing.Size(27, 20)
        Me.Txt_Kf05.TabIndex = 7
        Me.Txt_Kf05.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_Kf05, "The K-factor value for figure 5")
        '
        'Txt_Kf18
        '
        Me.Txt_Kf18.BackColor = System.Drawing.Color.Ivory
        Me.Txt_Kf18.ContextMenuStrip = Me.CtxMenuFPtags
        Me.Txt_Kf18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Kf18.Location = New System.Drawing.Point(201, 167)
        Me.Txt_Kf18.MaxLength = 3
        Me.Txt_Kf18.Name = "Txt_Kf18"
        Me.Txt_Kf18.Size = New System.Drawing.Size(27, 20)
        Me.Txt_Kf18.TabIndex = 20
        Me.Txt_Kf18.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_Kf18, "The K-factor value for figure 18")
        '
        'Txt_Kf06
        '
        Me.Txt_Kf06.BackColor = System.Drawing.Color.Ivory
        Me.Txt_Kf06.ContextMenuStrip = Me.CtxMenuFPtags
        Me.Txt_Kf06.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Kf06.Location = New System.Drawing.Point(30, 126)
        Me.Txt_Kf06.MaxLength = 3
        Me.Txt_Kf06.Name = "Txt_Kf06"
        Me.Txt_Kf06.Size = New System.Drawing.Size(27, 20)
        Me.Txt_Kf06.TabIndex = 8
        Me.Txt_Kf06.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_Kf06, "The K-factor value for figure 6")
        '
        'Txt_Kf17
        '
        Me.Txt_Kf17.BackColor = System.Drawing.Color.Ivory
        Me.Txt_Kf17.ContextMenuStrip = Me.CtxMenuFPtags
        Me.Txt_Kf17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Kf17.Location = New System.Drawing.Point(201, 146)
        Me.Txt_Kf17.MaxLength = 3
        Me.Txt_Kf17.Name = "Txt_Kf17"
        Me.Txt_Kf17.Size = New System.Drawing.Size(27, 20)
        Me.Txt_Kf17.TabIndex = 19
        Me.Txt_Kf17.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_Kf17, "The K-factor value for figure 17")
        '
        'Txt_Kf07
        '
        Me.Txt_Kf07.BackColor = System.Drawing.Color.Ivory
        Me.Txt_Kf07.ContextMenuStrip = Me.CtxMenuFPtags
        Me.Txt_Kf07.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Kf07.Location = New System.Drawing.Point(30, 147)
        Me.Txt_Kf07.MaxLength = 3
        Me.Txt_Kf07.Name = "Txt_Kf07"
        Me.Txt_Kf07.Size = New System.Drawing.Size(27, 20)
        Me.Txt_Kf07.TabIndex = 9
        Me.Txt_Kf07.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_Kf07, "The K-factor value for figure 7")
        '
        'Txt_Kf16
        '
        Me.Txt_Kf16.BackColor = System.Drawing.Color.Ivory
        Me.Txt_Kf16.ContextMenuStrip = Me.CtxMenuFPtags
        Me.Txt_Kf16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Kf16.Location = New System.Drawing.Point(201, 125)
        Me.Txt_Kf16.MaxLength = 3
        Me.Txt_Kf16.Name = "Txt_Kf16"
        Me.Txt_Kf16.Size = New System.Drawing.Size(27, 20)
        Me.Txt_Kf16.TabIndex = 18
        Me.Txt_Kf16.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_Kf16, "The K-factor value for figure 16")
        '
        'Txt_Kf08
        '
        Me.Txt_Kf08.BackColor = System.Drawing.Color.Ivory
        Me.Txt_Kf08.ContextMenuStrip = Me.CtxMenuFPtags
        Me.Txt_Kf08.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Kf08.Location = New System.Drawing.Point(30, 168)
        Me.Txt_Kf08.MaxLength = 3
        Me.Txt_Kf08.Name = "Txt_Kf08"
        Me.Txt_Kf08.Size = New System.Drawing.Size(27, 20)
        Me.Txt_Kf08.TabIndex = 10
        Me.Txt_Kf08.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_Kf08, "The K-factor value for figure 8")
        '
        'Txt_Kf15
        '
        Me.Txt_Kf15.BackColor = System.Drawing.Color.Ivory
        Me.Txt_Kf15.ContextMenuStrip = Me.CtxMenuFPtags
        Me.Txt_Kf15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Kf15.Location = New System.Drawing.Point(201, 104)
        Me.Txt_Kf15.MaxLength = 3
        Me.Txt_Kf15.Name = "Txt_Kf15"
        Me.Txt_Kf15.Size = New System.Drawing.Size(27, 20)
        Me.Txt_Kf15.TabIndex = 17
        Me.Txt_Kf15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_Kf15, "The K-factor value for figure 15")
        '
        'Txt_Kf09
        '
        Me.Txt_Kf09.BackColor = System.Drawing.Color.Ivory
        Me.Txt_Kf09.ContextMenuStrip = Me.CtxMenuFPtags
        Me.Txt_Kf09.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Kf09.Location = New System.Drawing.Point(30, 189)
        Me.Txt_Kf09.MaxLength = 3
        Me.Txt_Kf09.Name = "Txt_Kf09"
        Me.Txt_Kf09.Size = New System.Drawing.Size(27, 20)
        Me.Txt_Kf09.TabIndex = 11
        Me.Txt_Kf09.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_Kf09, "The K-factor value for figure 9")
        '
        'Txt_Kf14
        '
        Me.Txt_Kf14.BackColor = System.Drawing.Color.Ivory
        Me.Txt_Kf14.ContextMenuStrip = Me.CtxMenuFPtags
        Me.Txt_Kf14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Kf14.Location = New System.Drawing.Point(201, 83)
        Me.Txt_Kf14.MaxLength = 3
        Me.Txt_Kf14.Name = "Txt_Kf14"
        Me.Txt_Kf14.Size = New System.Drawing.Size(27, 20)
        Me.Txt_Kf14.TabIndex = 16
        Me.Txt_Kf14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_Kf14, "The K-factor value for figure 14")
        '
        'Txt_Kf10
        '
        Me.Txt_Kf10.BackColor = System.Drawing.Color.Ivory
        Me.Txt_Kf10.ContextMenuStrip = Me.CtxMenuFPtags
        Me.Txt_Kf10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Kf10.Location = New System.Drawing.Point(30, 210)
        Me.Txt_Kf10.MaxLength = 3
        Me.Txt_Kf10.Name = "Txt_Kf10"
        Me.Txt_Kf10.Size = New System.Drawing.Size(27, 20)
        Me.Txt_Kf10.TabIndex = 12
        Me.Txt_Kf10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_Kf10, "The K-factor value for figure 10")
        '
        'Txt_Kf13
        '
        Me.Txt_Kf13.BackColor = System.Drawing.Color.Ivory
        Me.Txt_Kf13.ContextMenuStrip = Me.CtxMenuFPtags
        Me.Txt_Kf13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Kf13.Location = New System.Drawing.Point(201, 62)
        Me.Txt_Kf13.MaxLength = 3
        Me.Txt_Kf13.Name = "Txt_Kf13"
        Me.Txt_Kf13.Size = New System.Drawing.Size(27, 20)
        Me.Txt_Kf13.TabIndex = 15
        Me.Txt_Kf13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_Kf13, "The K-factor value for figure 13")
        '
        'Txt_Kf11
        '
        Me.Txt_Kf11.BackColor = System.Drawing.Color.Ivory
        Me.Txt_Kf11.ContextMenuStrip = Me.CtxMenuFPtags
        Me.Txt_Kf11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Kf11.Location = New System.Drawing.Point(201, 20)
        Me.Txt_Kf11.MaxLength = 3
        Me.Txt_Kf11.Name = "Txt_Kf11"
        Me.Txt_Kf11.Size = New System.Drawing.Size(27, 20)
        Me.Txt_Kf11.TabIndex = 13
        Me.Txt_Kf11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_Kf11, "The K-factor value for figure 11")
        '
        'Txt_Kf12
        '
        Me.Txt_Kf12.BackColor = System.Drawing.Color.Ivory
        Me.Txt_Kf12.ContextMenuStrip = Me.CtxMenuFPtags
        Me.Txt_Kf12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Kf12.Location = New System.Drawing.Point(201, 41)
        Me.Txt_Kf12.MaxLength = 3
        Me.Txt_Kf12.Name = "Txt_Kf12"
        Me.Txt_Kf12.Size = New System.Drawing.Size(27, 20)
        Me.Txt_Kf12.TabIndex = 14
        Me.Txt_Kf12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_Kf12, "The K-factor value for figure 12")
        '
        'Lab_MaxK
        '
        Me.Lab_MaxK.BackColor = System.Drawing.Color.Transparent
        Me.Lab_MaxK.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lab_MaxK.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_MaxK.ForeColor = System.Drawing.Color.DarkRed
        Me.Lab_MaxK.Location = New System.Drawing.Point(250, 304)
        Me.Lab_MaxK.Name = "Lab_MaxK"
        Me.Lab_MaxK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lab_MaxK.Size = New System.Drawing.Size(52, 26)
        Me.Lab_MaxK.TabIndex = 19
        Me.Lab_MaxK.Text = "UNK"
        Me.Lab_MaxK.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Lab_KfCopied
        '
        Me.Lab_KfCopied.AutoSize = True
        Me.Lab_KfCopied.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_KfCopied.ForeColor = System.Drawing.Color.DarkRed
        Me.Lab_KfCopied.Location = New System.Drawing.Point(56, 337)
        Me.Lab_KfCopied.Name = "Lab_KfCopied"
        Me.Lab_KfCopied.Size = New System.Drawing.Size(46, 36)
        Me.Lab_KfCopied.TabIndex = 20
        Me.Lab_KfCopied.Text = "Copied:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Pilot" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Sequence"
        '
        'Btn_PasteKf
        '
        Me.Btn_PasteKf.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_PasteKf.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_PasteKf.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn_PasteKf.Location = New System.Drawing.Point(12, 355)
        Me.Btn_PasteKf.Name = "Btn_PasteKf"
        Me.Btn_PasteKf.Size = New System.Drawing.Size(40, 21)
        Me.Btn_PasteKf.TabIndex = 22
        Me.Btn_PasteKf.Text = "Paste"
        Me.ToolTip1.SetToolTip(Me.Btn_PasteKf, "Paste the copied figure K-factors" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(and the SuperFamilies in Free sequences)")
        Me.Btn_PasteKf.UseVisualStyleBackColor = True
        '
        'Btn_CopyKf
        '
        Me.Btn_CopyKf.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_CopyKf.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_CopyKf.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn_CopyKf.Location = New System.Drawing.Point(12, 334)
        Me.Btn_CopyKf.Name = "Btn_CopyKf"
        Me.Btn_CopyKf.Size = New System.Drawing.Size(40, 21)
        Me.Btn_CopyKf.TabIndex = 21
        Me.Btn_CopyKf.Text = "Copy"
        Me.ToolTip1.SetToolTip(Me.Btn_CopyKf, "Copy the above figure K-factors" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(and the SuperFamilies in Free sequences)")
        Me.Btn_CopyKf.UseVisualStyleBackColor = True
        '
        'ComboSeq
        '
        Me.ComboSeq.BackColor = System.Drawing.Color.Honeydew
        Me.ComboSeq.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboSeq.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboSeq.DropDownWidth = 280
        Me.ComboSeq.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboSeq.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboSeq.Location = New System.Drawing.Point(8, 46)
        Me.ComboSeq.MaxDropDownItems = 20
        Me.ComboSeq.Name = "ComboSeq"
        Me.ComboSeq.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboSeq.Size = New System.Drawing.Size(294, 21)
        Me.ComboSeq.TabIndex = 1
        Me.ComboSeq.TabStop = False
        Me.ToolTip1.SetToolTip(Me.ComboSeq, "Select the target sequence")
        '
        'ComboPilotName
        '
        Me.ComboPilotName.BackColor = System.Drawing.Color.Honeydew
        Me.ComboPilotName.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboPilotName.DropDownHeight = 250
        Me.ComboPilotName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboPilotName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboPilotName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboPilotName.IntegralHeight = False
        Me.ComboPilotName.Location = New System.Drawing.Point(8, 108)
        Me.ComboPilotName.MaxDropDownItems = 25
        Me.ComboPilotName.Name = "ComboPilotName"
        Me.ComboPilotName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboPilotName.Size = New System.Drawing.Size(294, 21)
        Me.ComboPilotName.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.ComboPilotName, "Free and Free Unknown sequences:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  -  select the target Pilot to en" &
                "ter figure K-factors" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Mixed Known and Free sequences:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  -  selec" &
                "t either the fixed sequence K's or the target Pilot")
        '
        'Txt_Pn10
        '
        Me.Txt_Pn10.AcceptsReturn = True
        Me.Txt_Pn10.BackColor = System.Drawing.Color.Ivory
        Me.Txt_Pn10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txt_Pn10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Pn10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Txt_Pn10.Location = New System.Drawing.Point(105, 316)
        Me.Txt_Pn10.MaxLength = 30
        Me.Txt_Pn10.Name = "Txt_Pn10"
        Me.Txt_Pn10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_Pn10.Size = New System.Drawing.Size(142, 20)
        Me.Txt_Pn10.TabIndex = 51
        Me.ToolTip1.SetToolTip(Me.Txt_Pn10, "Use either for:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "a) Time outside the box, or" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "b) Any other 'extra' pena" &
                "lty")
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.BackColor = System.Drawing.Color.Transparent
        Me.Label52.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label52.Location = New System.Drawing.Point(132, 302)
        Me.Label52.Name = "Label52"
        Me.Label52.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label52.Size = New System.Drawing.Size(72, 12)
        Me.Label52.TabIndex = 53
        Me.Label52.Text = "e.g. ""Out of Box"""
        '
        'Txt_Pn09
        '
        Me.Txt_Pn09.AcceptsReturn = True
        Me.Txt_Pn09.BackColor = System.Drawing.Color.Ivory
        Me.Txt_Pn09.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txt_Pn09.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Pn09.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Txt_Pn09.Location = New System.Drawing.Point(105, 237)
        Me.Txt_Pn09.MaxLength = 30
        Me.Txt_Pn09.Name = "Txt_Pn09"
        Me.Txt_Pn09.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_Pn09.Size = New System.Drawing.Size(142, 20)
        Me.Txt_Pn09.TabIndex = 45
        Me.ToolTip1.SetToolTip(Me.Txt_Pn09, "Four minute Freestyle penalty" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "title, for example ""Flight Time""")
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.BackColor = System.Drawing.Color.Transparent
        Me.Label53.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label53.Location = New System.Drawing.Point(132, 223)
        Me.Label53.Name = "Label53"
        Me.Label53.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label53.Size = New System.Drawing.Size(72, 12)
        Me.Label53.TabIndex = 53
        Me.Label53.Text = "e.g. ""Flight time"""
        '
        'Chk_Pn09
        '
        Me.Chk_Pn09.BackColor = System.Drawing.Color.Transparent
        Me.Chk_Pn09.Cursor = System.Windows.Forms.Cursors.Default
        Me.Chk_Pn09.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_Pn09.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Chk_Pn09.Location = New System.Drawing.Point(84, 237)
        Me.Chk_Pn09.Name = "Chk_Pn09"
        Me.Chk_Pn09.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Chk_Pn09.Size = New System.Drawing.Size(17, 21)
        Me.Chk_Pn09.TabIndex = 999
        Me.Chk_Pn09.Text = "Check1"
        Me.ToolTip1.SetToolTip(Me.Chk_Pn09, "Tick the box to make this Penalty active, clear it to make it non-active")
        Me.Chk_Pn09.UseVisualStyleBackColor = False
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.BackColor = System.Drawing.Color.Transparent
        Me.Label48.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label48.Location = New System.Drawing.Point(291, 362)
        Me.Label48.Name = "Label48"
        Me.Label48.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label48.Size = New System.Drawing.Size(68, 12)
        Me.Label48.TabIndex = 62
        Me.Label48.Text = "secs maximum"
        '
        'Txt_Va10
        '
        Me.Txt_Va10.AcceptsReturn = True
        Me.Txt_Va10.BackColor = System.Drawing.Color.Ivory
        Me.Txt_Va10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txt_Va10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Va10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Txt_Va10.Location = New System.Drawing.Point(262, 279)
        Me.Txt_Va10.MaxLength = 2
        Me.Txt_Va10.Name = "Txt_Va10"
        Me.Txt_Va10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_Va10.Size = New System.Drawing.Size(25, 20)
        Me.Txt_Va10.TabIndex = 50
        Me.Txt_Va10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_Va10, "Maximum time - seconds part")
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.BackColor = System.Drawing.Color.Transparent
        Me.Label49.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label49.Location = New System.Drawing.Point(291, 341)
        Me.Label49.Name = "Label49"
        Me.Label49.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label49.Size = New System.Drawing.Size(65, 12)
        Me.Label49.TabIndex = 61
        Me.Label49.Text = "secs minimum"
        '
        'Txt_Va09
        '
        Me.Txt_Va09.AcceptsReturn = True
        Me.Txt_Va09.BackColor = System.Drawing.Color.Ivory
        Me.Txt_Va09.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txt_Va09.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Va09.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Txt_Va09.Location = New System.Drawing.Point(262, 258)
        Me.Txt_Va09.MaxLength = 2
        Me.Txt_Va09.Name = "Txt_Va09"
        Me.Txt_Va09.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_Va09.Size = New System.Drawing.Size(25, 20)
        Me.Txt_Va09.TabIndex = 48
        Me.Txt_Va09.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_Va09, "Minimum time - seconds part")
        '
        'Txt_Va11
        '
        Me.Txt_Va11.AcceptsReturn = True
        Me.Txt_Va11.BackColor = System.Drawing.Color.Ivory
        Me.Txt_Va11.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txt_Va11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Va11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Txt_Va11.Location = New System.Drawing.Point(254, 237)
        Me.Txt_Va11.MaxLength = 4
        Me.Txt_Va11.Name = "Txt_Va11"
        Me.Txt_Va11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_Va11.Size = New System.Drawing.Size(33, 20)
        Me.Txt_Va11.TabIndex = 46
        Me.Txt_Va11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_Va11, "Penalty per second")
        '
        'Chk_Pn10
        '
        Me.Chk_Pn10.BackColor = System.Drawing.Color.Transparent
        Me.Chk_Pn10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Chk_Pn10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_Pn10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Chk_Pn10.Location = New System.Drawing.Point(84, 316)
        Me.Chk_Pn10.Name = "Chk_Pn10"
        Me.Chk_Pn10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Chk_Pn10.Size = New System.Drawing.Size(17, 21)
        Me.Chk_Pn10.TabIndex = 999
        Me.Chk_Pn10.Text = "Check1"
        Me.ToolTip1.SetToolTip(Me.Chk_Pn10, "Tick the box to make this Penalty active, clear it to make it non-active")
        Me.Chk_Pn10.UseVisualStyleBackColor = False
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.BackColor = System.Drawing.Color.Transparent
        Me.Label50.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label50.Location = New System.Drawing.Point(291, 319)
        Me.Label50.Name = "Label50"
        Me.Label50.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label50.Size = New System.Drawing.Size(68, 12)
        Me.Label50.TabIndex = 60
        Me.Label50.Text = "Penalty per sec"
        '
        'Txt_Va12
        '
        Me.Txt_Va12.AcceptsReturn = True
        Me.Txt_Va12.BackColor = System.Drawing.Color.Ivory
        Me.Txt_Va12.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txt_Va12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Va12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Txt_Va12.Location = New System.Drawing.Point(254, 337)
        Me.Txt_Va12.MaxLength = 4
        Me.Txt_Va12.Name = "Txt_Va12"
        Me.Txt_Va12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_Va12.Size = New System.Drawing.Size(33, 20)
        Me.Txt_Va12.TabIndex = 53
        Me.Txt_Va12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_Va12, "This can be either:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "a) Minimum time before penalty applies, or" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "b) Set to" &
                " zero if used as an 'extra' normal penalty")
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.BackColor = System.Drawing.Color.Transparent
        Me.Label51.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label51.Location = New System.Drawing.Point(21, 337)
        Me.Label51.Name = "Label51"
        Me.Label51.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label51.Size = New System.Drawing.Size(106, 13)
        Me.Label51.TabIndex = 59
        Me.Label51.Text = "Other timed penalties"
        '
        'Txt_Va13
        '
        Me.Txt_Va13.AcceptsReturn = True
        Me.Txt_Va13.BackColor = System.Drawing.Color.Ivory
        Me.Txt_Va13.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txt_Va13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Va13.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Txt_Va13.Location = New System.Drawing.Point(254, 358)
        Me.Txt_Va13.MaxLength = 4
        Me.Txt_Va13.Name = "Txt_Va13"
        Me.Txt_Va13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_Va13.Size = New System.Drawing.Size(33, 20)
        Me.Txt_Va13.TabIndex = 54
        Me.Txt_Va13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_Va13, "This can be either:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "a) Meximum time before penalty applies, or" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "b) Set to" &
                " zero if used as an 'extra' normal penalty")
        '
        'Txt_Va14
        '
        Me.Txt_Va14.AcceptsReturn = True
        Me.Txt_Va14.BackColor = System.Drawing.Color.Ivory
        Me.Txt_Va14.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txt_Va14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Va14.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Txt_Va14.Location = New System.Drawing.Point(254, 316)
        Me.Txt_Va14.MaxLength = 4
        Me.Txt_Va14.Name = "Txt_Va14"
        Me.Txt_Va14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_Va14.Size = New System.Drawing.Size(33, 20)
        Me.Txt_Va14.TabIndex = 52
        Me.Txt_Va14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_Va14, "This can be either:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "a) The timed penalty per second, or" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "b) The norm" &
                "al penalty per occurence if" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "     the min and max times are set to zero")
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.BackColor = System.Drawing.Color.Transparent
        Me.Label54.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label54.Location = New System.Drawing.Point(21, 240)
        Me.Label54.Name = "Label54"
        Me.Label54.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label54.Size = New System.Drawing.Size(42, 13)
        Me.Label54.TabIndex = 53
        Me.Label54.Text = "Penalty"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.BackColor = System.Drawing.Color.Transparent
        Me.Label55.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label55.Location = New System.Drawing.Point(290, 242)
        Me.Label55.Name = "Label55"
        Me.Label55.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label55.Size = New System.Drawing.Size(68, 12)
        Me.Label55.TabIndex = 57
        Me.Label55.Text = "Penalty per sec"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.BackColor = System.Drawing.Color.Transparent
        Me.Label56.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label56.Location = New System.Drawing.Point(21, 319)
        Me.Label56.Name = "Label56"
        Me.Label56.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label56.Size = New System.Drawing.Size(42, 13)
        Me.Label56.TabIndex = 54
        Me.Label56.Text = "Penalty"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.BackColor = System.Drawing.Color.Transparent
        Me.Label57.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label57.Location = New System.Drawing.Point(290, 281)
        Me.Label57.Name = "Label57"
        Me.Label57.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label57.Size = New System.Drawing.Size(68, 12)
        Me.Label57.TabIndex = 56
        Me.Label57.Text = "secs maximum"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.BackColor = System.Drawing.Color.Transparent
        Me.Label58.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label58.Location = New System.Drawing.Point(290, 262)
        Me.Label58.Name = "Label58"
        Me.Label58.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label58.Size = New System.Drawing.Size(65, 12)
        Me.Label58.TabIndex = 55
        Me.Label58.Text = "secs minimum"
        '
        'Btn_PasteP
        '
        Me.Btn_PasteP.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_PasteP.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_PasteP.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Btn_PasteP.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_PasteP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn_PasteP.Location = New System.Drawing.Point(12, 413)
        Me.Btn_PasteP.Name = "Btn_PasteP"
        Me.Btn_PasteP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Btn_PasteP.Size = New System.Drawing.Size(40, 21)
        Me.Btn_PasteP.TabIndex = 72
        Me.Btn_PasteP.Text = "Paste"
        Me.ToolTip1.SetToolTip(Me.Btn_PasteP, "Paste the copied overall K-factors and Penalties")
        Me.Btn_PasteP.UseVisualStyleBackColor = False
        '
        'Btn_CopyP
        '
        Me.Btn_CopyP.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_CopyP.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_CopyP.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Btn_CopyP.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_CopyP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn_CopyP.Location = New System.Drawing.Point(12, 391)
        Me.Btn_CopyP.Name = "Btn_CopyP"
        Me.Btn_CopyP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Btn_CopyP.Size = New System.Drawing.Size(40, 21)
        Me.Btn_CopyP.TabIndex = 71
        Me.Btn_CopyP.Text = "Copy"
        Me.ToolTip1.SetToolTip(Me.Btn_CopyP, "Copy the above overall K-factors and Penalties")
        Me.Btn_CopyP.UseVisualStyleBackColor = False
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.BackColor = System.Drawing.Color.Transparent
        Me.Label68.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label68.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label68.Location = New System.Drawing.Point(12, 29)
        Me.Label68.Name = "Label68"
        Me.Label68.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label68.Size = New System.Drawing.Size(56, 13)
        Me.Label68.TabIndex = 203
        Me.Label68.Text = "Sequence"
        '
        'Txt_Va03
        '
        Me.Txt_Va03.AcceptsReturn = True
        Me.Txt_Va03.BackColor = System.Drawing.Color.Ivory
        Me.Txt_Va03.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txt_Va03.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Va03.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Txt_Va03.Location = New System.Drawing.Point(254, 89)
        Me.Txt_Va03.MaxLength = 4
        Me.Txt_Va03.Name = "Txt_Va03"
        Me.Txt_Va03.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_Va03.Size = New System.Drawing.Size(33, 20)
        Me.Txt_Va03.TabIndex = 34
        Me.Txt_Va03.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_Va03, "Penalty value")
        '
        'Chk_Pn01
        '
        Me.Chk_Pn01.BackColor = System.Drawing.Color.Transparent
        Me.Chk_Pn01.Cursor = System.Windows.Forms.Cursors.Default
        Me.Chk_Pn01.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_Pn01.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Chk_Pn01.Location = New System.Drawing.Point(84, 47)
        Me.Chk_Pn01.Name = "Chk_Pn01"
        Me.Chk_Pn01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Chk_Pn01.Size = New System.Drawing.Size(17, 21)
        Me.Chk_Pn01.TabIndex = 999
        Me.Chk_Pn01.Text = "Check1"
        Me.ToolTip1.SetToolTip(Me.Chk_Pn01, "Tick the box to make this Penalty active, clear it to make it non-active")
        Me.Chk_Pn01.UseVisualStyleBackColor = False
        '
        'Txt_Va01
        '
        Me.Txt_Va01.AcceptsReturn = True
        Me.Txt_Va01.BackColor = System.Drawing.Color.Ivory
        Me.Txt_Va01.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txt_Va01.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Va01.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Txt_Va01.Location = New System.Drawing.Point(254, 47)
        Me.Txt_Va01.MaxLength = 4
        Me.Txt_Va01.Name = "Txt_Va01"
        Me.Txt_Va01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_Va01.Size = New System.Drawing.Size(33, 20)
        Me.Txt_Va01.TabIndex = 30
        Me.Txt_Va01.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_Va01, "Penalty value")
        '
        'Txt_Va02
        '
        Me.Txt_Va02.AcceptsReturn = True
        Me.Txt_Va02.BackColor = System.Drawing.Color.Ivory
        Me.Txt_Va02.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txt_Va02.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Va02.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Txt_Va02.Location = New System.Drawing.Point(254, 68)
        Me.Txt_Va02.MaxLength = 4
        Me.Txt_Va02.Name = "Txt_Va02"
        Me.Txt_Va02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_Va02.Size = New System.Drawing.Size(33, 20)
        Me.Txt_Va02.TabIndex = 32
        Me.Txt_Va02.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_Va02, "Penalty value")
        '
        'Txt_Pn08
        '
        Me.Txt_Pn08.AcceptsReturn = True
        Me.Txt_Pn08.BackColor = System.Drawing.Color.Ivory
        Me.Txt_Pn08.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txt_Pn08.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Pn08.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Txt_Pn08.Location = New System.Drawing.Point(105, 194)
        Me.Txt_Pn08.MaxLength = 30
        Me.Txt_Pn08.Name = "Txt_Pn08"
        Me.Txt_Pn08.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_Pn08.Size = New System.Drawing.Size(142, 20)
        Me.Txt_Pn08.TabIndex = 43
        Me.ToolTip1.SetToolTip(Me.Txt_Pn08, "Penalty title or description")
        '
        'Txt_Pn07
        '
        Me.Txt_Pn07.AcceptsReturn = True
        Me.Txt_Pn07.BackColor = System.Drawing.Color.Ivory
        Me.Txt_Pn07.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txt_Pn07.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Pn07.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Txt_Pn07.Location = New System.Drawing.Point(105, 173)
        Me.Txt_Pn07.MaxLength = 30
        Me.Txt_Pn07.Name = "Txt_Pn07"
        Me.Txt_Pn07.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_Pn07.Size = New System.Drawing.Size(142, 20)
        Me.Txt_Pn07.TabIndex = 41
        Me.ToolTip1.SetToolTip(Me.Txt_Pn07, "Penalty title or description")
        '
        'Txt_Va04
        '
        Me.Txt_Va04.AcceptsReturn = True
        Me.Txt_Va04.BackColor = System.Drawing.Color.Ivory
        Me.Txt_Va04.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txt_Va04.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Va04.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Txt_Va04.Location = New System.Drawing.Point(254, 110)
        Me.Txt_Va04.MaxLength = 4
        Me.Txt_Va04.Name = "Txt_Va04"
        Me.Txt_Va04.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_Va04.Size = New System.Drawing.Size(33, 20)
        Me.Txt_Va04.TabIndex = 36
        Me.Txt_Va04.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_Va04, "Penalty value")
        '
        'Txt_Pn05
        '
        Me.Txt_Pn05.AcceptsReturn = True
        Me.Txt_Pn05.BackColor = System.Drawing.Color.Ivory
        Me.Txt_Pn05.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txt_Pn05.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Pn05.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Txt_Pn05.Location = New System.Drawing.Point(105, 131)
        Me.Txt_Pn05.MaxLength = 30
        Me.Txt_Pn05.Name = "Txt_Pn05"
        Me.Txt_Pn05.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_Pn05.Size = New System.Drawing.Size(142, 20)
        Me.Txt_Pn05.TabIndex = 37
        Me.ToolTip1.SetToolTip(Me.Txt_Pn05, "Penalty title or description")
        '
        'Txt_Pn06
        '
        Me.Txt_Pn06.AcceptsReturn = True
        Me.Txt_Pn06.BackColor = System.Drawing.Color.Ivory
        Me.Txt_Pn06.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txt_Pn06.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Pn06.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Txt_Pn06.Location = New System.Drawing.Point(105, 152)
        Me.Txt_Pn06.MaxLength = 30
        Me.Txt_Pn06.Name = "Txt_Pn06"
        Me.Txt_Pn06.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_Pn06.Size = New System.Drawing.Size(142, 20)
        Me.Txt_Pn06.TabIndex = 39
        Me.ToolTip1.SetToolTip(Me.Txt_Pn06, "Penalty title or description")
        '
        'Txt_Va05
        '
        Me.Txt_Va05.AcceptsReturn = True
        Me.Txt_Va05.BackColor = System.Drawing.Color.Ivory
        Me.Txt_Va05.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txt_Va05.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Va05.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Txt_Va05.Location = New System.Drawing.Point(254, 131)
        Me.Txt_Va05.MaxLength = 4
        Me.Txt_Va05.Name = "Txt_Va05"
        Me.Txt_Va05.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_Va05.Size = New System.Drawing.Size(33, 20)
        Me.Txt_Va05.TabIndex = 38
        Me.Txt_Va05.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_Va05, "Penalty value")
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.BackColor = System.Drawing.Color.Transparent
        Me.Label69.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label69.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label69.Location = New System.Drawing.Point(16, 50)
        Me.Label69.Name = "Label69"
        Me.Label69.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label69.Size = New System.Drawing.Size(42, 13)
        Me.Label69.TabIndex = 42
        Me.Label69.Text = "Penalty"
        '
        'Txt_Pn04
        '
        Me.Txt_Pn04.AcceptsReturn = True
        Me.Txt_Pn04.BackColor = System.Drawing.Color.Ivory
        Me.Txt_Pn04.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txt_Pn04.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Pn04.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Txt_Pn04.Location = New System.Drawing.Point(105, 110)
        Me.Txt_Pn04.MaxLength = 30
        Me.Txt_Pn04.Name = "Txt_Pn04"
        Me.Txt_Pn04.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_Pn04.Size = New System.Drawing.Size(142, 20)
        Me.Txt_Pn04.TabIndex = 35
        Me.ToolTip1.SetToolTip(Me.Txt_Pn04, "Penalty title or description")
        '
        '_Label3_0
        '
        Me._Label3_0.AutoSize = True
        Me._Label3_0.BackColor = System.Drawing.Color.Transparent
        Me._Label3_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label3_0.Location = New System.Drawing.Point(16, 71)
        Me._Label3_0.Name = "_Label3_0"
        Me._Label3_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_0.Size = New System.Drawing.Size(42, 13)
        Me._Label3_0.TabIndex = 43
        Me._Label3_0.Text = "Penalty"
        '
        'Txt_Va06
        '
        Me.Txt_Va06.AcceptsReturn = True
        Me.Txt_Va06.BackColor = System.Drawing.Color.Ivory
        Me.Txt_Va06.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txt_Va06.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Va06.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Txt_Va06.Location = New System.Drawing.Point(254, 152)
        Me.Txt_Va06.MaxLength = 4
        Me.Txt_Va06.Name = "Txt_Va06"
        Me.Txt_Va06.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_Va06.Size = New System.Drawing.Size(33, 20)
        Me.Txt_Va06.TabIndex = 40
        Me.Txt_Va06.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_Va06, "Penalty value")
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.BackColor = System.Drawing.Color.Transparent
        Me.Label70.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label70.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label70.Location = New System.Drawing.Point(16, 92)
        Me.Label70.Name = "Label70"
        Me.Label70.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label70.Size = New System.Drawing.Size(42, 13)
        Me.Label70.TabIndex = 44
        Me.Label70.Text = "Penalty"
        '
        'Txt_Pn03
        '
        Me.Txt_Pn03.AcceptsReturn = True
        Me.Txt_Pn03.BackColor = System.Drawing.Color.Ivory
        Me.Txt_Pn03.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txt_Pn03.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Pn03.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Txt_Pn03.Location = New System.Drawing.Point(105, 89)
        Me.Txt_Pn03.MaxLength = 30
        Me.Txt_Pn03.Name = "Txt_Pn03"
    End Sub
End Class
