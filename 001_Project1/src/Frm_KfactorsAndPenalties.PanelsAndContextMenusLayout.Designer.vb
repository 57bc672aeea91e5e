Partial Class Frm_KfactorsAndPenalties
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_KfactorsAndPenalties))
        Me.Pan_Seq.Controls.Add(Me.Label63)
        Me.Pan_Seq.Controls.Add(Me.Lab_SortPilotsBy)
        Me.Pan_Seq.Controls.Add(Me.Lab_PilotFunk1)
        Me.Pan_Seq.Controls.Add(Me.Lab_SeqStyle)
        Me.Pan_Seq.Controls.Add(Me.Lab_Pilot)
        Me.Pan_Seq.Controls.Add(Me.Lab_PilotFunk2)
        Me.Pan_Seq.Controls.Add(Me.Rad_SortPnum)
        Me.Pan_Seq.Controls.Add(Me.ComboPilotName)
        Me.Pan_Seq.Controls.Add(Me.Rad_SortPname)
        Me.Pan_Seq.Location = New System.Drawing.Point(9, 34)
        Me.Pan_Seq.Name = "Pan_Seq"
        Me.Pan_Seq.Size = New System.Drawing.Size(334, 174)
        Me.Pan_Seq.TabIndex = 536
        '
        'Pan_SeqVer
        '
        Me.Pan_SeqVer.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.Pan_SeqVer.BackgroundImage = CType(resources.GetObject("Pan_SeqVer.BackgroundImage"), System.Drawing.Image)
        Me.Pan_SeqVer.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Pan_SeqVer.Controls.Add(Me.Label43)
        Me.Pan_SeqVer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pan_SeqVer.Location = New System.Drawing.Point(194, 90)
        Me.Pan_SeqVer.Name = "Pan_SeqVer"
        Me.Pan_SeqVer.Size = New System.Drawing.Size(92, 48)
        Me.Pan_SeqVer.TabIndex = 573
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.BackColor = System.Drawing.Color.Transparent
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label43.Location = New System.Drawing.Point(2, 3)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(76, 39)
        Me.Label43.TabIndex = 0
        Me.Label43.Text = "The sequence" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "version must" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "be selected..."
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Rad_Number)
        Me.Panel2.Controls.Add(Me.Rad_Level)
        Me.Panel2.Controls.Add(Me.Rad_Title)
        Me.Panel2.Location = New System.Drawing.Point(112, 23)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(164, 26)
        Me.Panel2.TabIndex = 572
        '
        'Rad_Number
        '
        Me.Rad_Number.AutoSize = True
        Me.Rad_Number.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rad_Number.ForeColor = System.Drawing.Color.DarkBlue
        Me.Rad_Number.Location = New System.Drawing.Point(5, 5)
        Me.Rad_Number.Name = "Rad_Number"
        Me.Rad_Number.Size = New System.Drawing.Size(56, 16)
        Me.Rad_Number.TabIndex = 570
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
        Me.Rad_Title.Location = New System.Drawing.Point(118, 5)
        Me.Rad_Title.Name = "Rad_Title"
        Me.Rad_Title.Size = New System.Drawing.Size(40, 16)
        Me.Rad_Title.TabIndex = 568
        Me.Rad_Title.TabStop = True
        Me.Rad_Title.Text = "Title"
        Me.Rad_Title.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label1.Location = New System.Drawing.Point(300, 31)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(32, 12)
        Me.Label1.TabIndex = 571
        Me.Label1.Text = "Status"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HdrStrip_1
        '
        Me.HdrStrip_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HdrStrip_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HdrStrip_1.ForeColor = System.Drawing.Color.White
        Me.HdrStrip_1.Location = New System.Drawing.Point(0, 0)
        Me.HdrStrip_1.Name = "HdrStrip_1"
        Me.HdrStrip_1.Size = New System.Drawing.Size(334, 23)
        Me.HdrStrip_1.TabIndex = 544
        Me.HdrStrip_1.Text = "  Sequence, Pilot ... set in code"
        Me.HdrStrip_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.BackColor = System.Drawing.Color.Transparent
        Me.Label63.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label63.Location = New System.Drawing.Point(75, 30)
        Me.Label63.Name = "Label63"
        Me.Label63.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label63.Size = New System.Drawing.Size(37, 12)
        Me.Label63.TabIndex = 42
        Me.Label63.Text = "Sort by:"
        '
        'Pan_KFs
        '
        Me.Pan_KFs.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Pan_KFs.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pan_KFs.Controls.Add(Me.Btn_CopyKf)
        Me.Pan_KFs.Controls.Add(Me.Lab_KfCopied)
        Me.Pan_KFs.Controls.Add(Me.Btn_PasteKf)
        Me.Pan_KFs.Controls.Add(Me.Lab_MaxKexceeded)
        Me.Pan_KFs.Controls.Add(Me.Lab_Total)
        Me.Pan_KFs.Controls.Add(Me.Txt_FUbyKey)
        Me.Pan_KFs.Controls.Add(Me.HdrStrip_KFs)
        Me.Pan_KFs.Controls.Add(Me.Label41)
        Me.Pan_KFs.Controls.Add(Me.Lab_MaxK)
        Me.Pan_KFs.Controls.Add(Me.Lab_Maximum)
        Me.Pan_KFs.Controls.Add(Me.Kf_Panel)
        Me.Pan_KFs.Controls.Add(Me.Lab_SFandFUinfo)
        Me.Pan_KFs.Location = New System.Drawing.Point(9, 216)
        Me.Pan_KFs.Name = "Pan_KFs"
        Me.Pan_KFs.Size = New System.Drawing.Size(334, 386)
        Me.Pan_KFs.TabIndex = 537
        '
        'HdrStrip_KFs
        '
        Me.HdrStrip_KFs.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HdrStrip_KFs.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HdrStrip_KFs.ForeColor = System.Drawing.Color.White
        Me.HdrStrip_KFs.Location = New System.Drawing.Point(0, -1)
        Me.HdrStrip_KFs.Name = "HdrStrip_KFs"
        Me.HdrStrip_KFs.Size = New System.Drawing.Size(333, 23)
        Me.HdrStrip_KFs.TabIndex = 544
        Me.HdrStrip_KFs.Text = "  K-Factors and Sequence type ... set in code"
        Me.HdrStrip_KFs.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.BackColor = System.Drawing.Color.Transparent
        Me.Label61.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label61.Location = New System.Drawing.Point(11, 30)
        Me.Label61.Name = "Label61"
        Me.Label61.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label61.Size = New System.Drawing.Size(78, 12)
        Me.Label61.TabIndex = 91
        Me.Label61.Text = "Overall K-Factors"
        '
        'Pan_Pens
        '
        Me.Pan_Pens.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Pan_Pens.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pan_Pens.Controls.Add(Me.Btn_PasteP)
        Me.Pan_Pens.Controls.Add(Me.Lab_PenCopied)
        Me.Pan_Pens.Controls.Add(Me.Txt_Va09)
        Me.Pan_Pens.Controls.Add(Me.Txt_Va10)
        Me.Pan_Pens.Controls.Add(Me.Btn_CopyP)
        Me.Pan_Pens.Controls.Add(Me.Label56)
        Me.Pan_Pens.Controls.Add(Me.HdrStrip_62)
        Me.Pan_Pens.Controls.Add(Me.Label8)
        Me.Pan_Pens.Controls.Add(Me.Label31)
        Me.Pan_Pens.Controls.Add(Me.Chk_Pn06)
        Me.Pan_Pens.Controls.Add(Me.Label37)
        Me.Pan_Pens.Controls.Add(Me.Txt_Pn04)
        Me.Pan_Pens.Controls.Add(Me.Label62)
        Me.Pan_Pens.Controls.Add(Me.Label30)
        Me.Pan_Pens.Controls.Add(Me.Label57)
        Me.Pan_Pens.Controls.Add(Me.Txt_Va06)
        Me.Pan_Pens.Controls.Add(Me.Chk_Pn05)
        Me.Pan_Pens.Controls.Add(Me.Txt_Va08)
        Me.Pan_Pens.Controls.Add(Me.Label69)
        Me.Pan_Pens.Controls.Add(Me.Label32)
        Me.Pan_Pens.Controls.Add(Me.Txt_Va11)
        Me.Pan_Pens.Controls.Add(Me.Label52)
        Me.Pan_Pens.Controls.Add(Me.Label51)
        Me.Pan_Pens.Controls.Add(Me.Label29)
        Me.Pan_Pens.Controls.Add(Me.Txt_Va02)
        Me.Pan_Pens.Controls.Add(Me.Label76)
        Me.Pan_Pens.Controls.Add(Me.Txt_Pn01)
        Me.Pan_Pens.Controls.Add(Me.Label33)
        Me.Pan_Pens.Controls.Add(Me.Txt_Pn07)
        Me.Pan_Pens.Controls.Add(Me.Label42)
        Me.Pan_Pens.Controls.Add(Me.Label59)
        Me.Pan_Pens.Controls.Add(Me.Txt_Va12)
        Me.Pan_Pens.Controls.Add(Me.Chk_Pn04)
        Me.Pan_Pens.Controls.Add(Me.Label35)
        Me.Pan_Pens.Controls.Add(Me.Chk_Pn08)
        Me.Pan_Pens.Controls.Add(Me.Txt_Va03)
        Me.Pan_Pens.Controls.Add(Me.Label50)
        Me.Pan_Pens.Controls.Add(Me.Txt_Pn10)
        Me.Pan_Pens.Controls.Add(Me.Label28)
        Me.Pan_Pens.Controls.Add(Me.Txt_Pn02)
        Me.Pan_Pens.Controls.Add(Me.Label60)
        Me.Pan_Pens.Controls.Add(Me.Label53)
        Me.Pan_Pens.Controls.Add(Me._Label3_0)
        Me.Pan_Pens.Controls.Add(Me.Label34)
        Me.Pan_Pens.Controls.Add(Me.Txt_Va16)
        Me.Pan_Pens.Controls.Add(Me.Label45)
        Me.Pan_Pens.Controls.Add(Me.Txt_Va05)
        Me.Pan_Pens.Controls.Add(Me.Txt_Pn03)
        Me.Pan_Pens.Controls.Add(Me.Label54)
        Me.Pan_Pens.Controls.Add(Me.Label48)
        Me.Pan_Pens.Controls.Add(Me.Chk_Pn07)
        Me.Pan_Pens.Controls.Add(Me.Label58)
        Me.Pan_Pens.Controls.Add(Me.Txt_Va15)
        Me.Pan_Pens.Controls.Add(Me.Label55)
        Me.Pan_Pens.Controls.Add(Me.Txt_Va13)
        Me.Pan_Pens.Controls.Add(Me.Chk_Pn01)
        Me.Pan_Pens.Controls.Add(Me.Txt_Pn05)
        Me.Pan_Pens.Controls.Add(Me.Txt_Va01)
        Me.Pan_Pens.Controls.Add(Me.Label4)
        Me.Pan_Pens.Controls.Add(Me.Label73)
        Me.Pan_Pens.Controls.Add(Me.Txt_Pn09)
        Me.Pan_Pens.Controls.Add(Me.Txt_Va07)
        Me.Pan_Pens.Controls.Add(Me.Chk_Pn03)
        Me.Pan_Pens.Controls.Add(Me.Txt_Va04)
        Me.Pan_Pens.Controls.Add(Me.Label70)
        Me.Pan_Pens.Controls.Add(Me.Chk_Pn10)
        Me.Pan_Pens.Controls.Add(Me.Txt_Va14)
        Me.Pan_Pens.Controls.Add(Me.Label74)
        Me.Pan_Pens.Controls.Add(Me.Label40)
        Me.Pan_Pens.Controls.Add(Me.Chk_Pn02)
        Me.Pan_Pens.Controls.Add(Me.Chk_Pn09)
        Me.Pan_Pens.Controls.Add(Me.Label49)
        Me.Pan_Pens.Controls.Add(Me.Label72)
        Me.Pan_Pens.Controls.Add(Me.Label10)
        Me.Pan_Pens.Controls.Add(Me.Label36)
        Me.Pan_Pens.Controls.Add(Me.Label75)
        Me.Pan_Pens.Controls.Add(Me.Txt_Pn06)
        Me.Pan_Pens.Controls.Add(Me.Txt_Pn08)
        Me.Pan_Pens.Controls.Add(Me.Label38)
        Me.Pan_Pens.Controls.Add(Me.Label71)
        Me.Pan_Pens.Controls.Add(Me.Label6)
        Me.Pan_Pens.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Pan_Pens.Location = New System.Drawing.Point(352, 159)
        Me.Pan_Pens.Name = "Pan_Pens"
        Me.Pan_Pens.Size = New System.Drawing.Size(382, 443)
        Me.Pan_Pens.TabIndex = 540
        '
        'HdrStrip_62
        '
        Me.HdrStrip_62.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HdrStrip_62.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HdrStrip_62.ForeColor = System.Drawing.Color.White
        Me.HdrStrip_62.Location = New System.Drawing.Point(0, 0)
        Me.HdrStrip_62.Name = "HdrStrip_62"
        Me.HdrStrip_62.Size = New System.Drawing.Size(381, 23)
        Me.HdrStrip_62.TabIndex = 544
        Me.HdrStrip_62.Text = "  Penalties in the sequence:"
        Me.HdrStrip_62.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.BackColor = System.Drawing.Color.Transparent
        Me.Label62.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label62.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label62.Location = New System.Drawing.Point(132, 31)
        Me.Label62.Name = "Label62"
        Me.Label62.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label62.Size = New System.Drawing.Size(83, 12)
        Me.Label62.TabIndex = 90
        Me.Label62.Text = "Description or Title "
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.BackColor = System.Drawing.Color.Transparent
        Me.Label60.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label60.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label60.Location = New System.Drawing.Point(293, 200)
        Me.Label60.Name = "Label60"
        Me.Label60.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label60.Size = New System.Drawing.Size(53, 12)
        Me.Label60.TabIndex = 53
        Me.Label60.Text = "and  ...  etc."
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
        Me.OutputPreview.Size = New System.Drawing.Size(183, 22)
        Me.OutputPreview.Text = "Preview           Ctrl + W"
        Me.OutputPreview.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OutputPrint
        '
        Me.OutputPrint.Image = Global.Project1.My.Resources.Resources.btn_printer0
        Me.OutputPrint.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OutputPrint.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.OutputPrint.Name = "OutputPrint"
        Me.OutputPrint.Size = New System.Drawing.Size(183, 22)
        Me.OutputPrint.Text = "Print                 Ctrl + P"
        '
        'Output_PrintDialog
        '
        Me.Output_PrintDialog.Image = CType(resources.GetObject("Output_PrintDialog.Image"), System.Drawing.Image)
        Me.Output_PrintDialog.Name = "Output_PrintDialog"
        Me.Output_PrintDialog.Size = New System.Drawing.Size(183, 22)
        Me.Output_PrintDialog.Text = "Print dialog      Ctrl + D"
        '
        'Btn_Output
        '
        Me.Btn_Output.ForeColor = System.Drawing.Color.DarkBlue
        Me.Btn_Output.Image = CType(resources.GetObject("Btn_Output.Image"), System.Drawing.Image)
        Me.Btn_Output.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_Output.Location = New System.Drawing.Point(139, 609)
        Me.Btn_Output.Name = "Btn_Output"
        Me.Btn_Output.Size = New System.Drawing.Size(91, 23)
        Me.Btn_Output.TabIndex = 570
        Me.Btn_Output.Text = "     Output ..."
        Me.Btn_Output.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_Output.UseVisualStyleBackColor = True
        '
        'Btn_ImpExp
        '
        Me.Btn_ImpExp.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_ImpExp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_ImpExp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_ImpExp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn_ImpExp.Image = CType(resources.GetObject("Btn_ImpExp.Image"), System.Drawing.Image)
        Me.Btn_ImpExp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_ImpExp.Location = New System.Drawing.Point(252, 608)
        Me.Btn_ImpExp.Name = "Btn_ImpExp"
        Me.Btn_ImpExp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Btn_ImpExp.Size = New System.Drawing.Size(227, 24)
        Me.Btn_ImpExp.TabIndex = 208
        Me.Btn_ImpExp.Text = "Import / Export K-factors and Penalties"
        Me.Btn_ImpExp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Btn_ImpExp.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.ForeColor = System.Drawing.Color.DarkRed
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.Location = New System.Drawing.Point(5, 640)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(120, 23)
        Me.Button1.TabIndex = 570
        Me.Button1.Text = "Save now required"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Btn_SaveClose
        '
        Me.Btn_SaveClose.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn_SaveClose.Image = CType(resources.GetObject("Btn_SaveClose.Image"), System.Drawing.Image)
        Me.Btn_SaveClose.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_SaveClose.Location = New System.Drawing.Point(8, 609)
        Me.Btn_SaveClose.Name = "Btn_SaveClose"
        Me.Btn_SaveClose.Size = New System.Drawing.Size(119, 23)
        Me.Btn_SaveClose.TabIndex = 571
        Me.Btn_SaveClose.Text = "Save • Stay / Exit"
        Me.Btn_SaveClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Btn_SaveClose.UseVisualStyleBackColor = True
        '
        'Ctx_Preview
        '
        Me.Ctx_Preview.Name = "Ctx_Preview"
        Me.Ctx_Preview.Size = New System.Drawing.Size(266, 22)
        Me.Ctx_Preview.Text = "Preview                                      Ctrl + W"
        '
        'Ctx_Print
        '
        Me.Ctx_Print.Name = "Ctx_Print"
        Me.Ctx_Print.Size = New System.Drawing.Size(266, 22)
        Me.Ctx_Print.Text = "Print                                            Ctrl + P"
        '
        'Ctx_PrintDialog
        '
        Me.Ctx_PrintDialog.Name = "Ctx_PrintDialog"
        Me.Ctx_PrintDialog.Size = New System.Drawing.Size(266, 22)
        Me.Ctx_PrintDialog.Text = "Print dialog                                  Ctrl + D"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(263, 6)
        '
        'Ctx_PrintPageSizeAndMargins
        '
        Me.Ctx_PrintPageSizeAndMargins.Name = "Ctx_PrintPageSizeAndMargins"
        Me.Ctx_PrintPageSizeAndMargins.Size = New System.Drawing.Size(266, 22)
        Me.Ctx_PrintPageSizeAndMargins.Text = "Print page size and margins"
        '
        'Ctx_Highlight
        '
        Me.Ctx_Highlight.Name = "Ctx_Highlight"
        Me.Ctx_Highlight.Size = New System.Drawing.Size(266, 22)
        Me.Ctx_Highlight.Text = "Print highlighter on - click to turn off"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(263, 6)
        '
        'Ctx_ImportKP
        '
        Me.Ctx_ImportKP.Name = "Ctx_ImportKP"
        Me.Ctx_ImportKP.Size = New System.Drawing.Size(266, 22)
        Me.Ctx_ImportKP.Text = "Import:    Stored K-factors and Penalties"
        '
        'Ctx_ImportOpenAero
        '
        Me.Ctx_ImportOpenAero.Name = "Ctx_ImportOpenAero"
        Me.Ctx_ImportOpenAero.Size = New System.Drawing.Size(266, 22)
        Me.Ctx_ImportOpenAero.Text = "  . . . .      OpenAero file K's"
        '
        'Ctx_ExportKP
        '
        Me.Ctx_ExportKP.Name = "Ctx_ExportKP"
        Me.Ctx_ExportKP.Size = New System.Drawing.Size(266, 22)
        Me.Ctx_ExportKP.Text = "Export / store K's and P's"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(263, 6)
        '
        'Ctx_ClearKfactors
        '
        Me.Ctx_ClearKfactors.Name = "Ctx_ClearKfactors"
        Me.Ctx_ClearKfactors.Size = New System.Drawing.Size(266, 22)
        Me.Ctx_ClearKfactors.Text = "Delete figure K-factors, SF's and Figure Codes"
        '
        'Ctx_ClearPenalties
        '
        Me.Ctx_ClearPenalties.Name = "Ctx_ClearPenalties"
        Me.Ctx_ClearPenalties.Size = New System.Drawing.Size(266, 22)
        Me.Ctx_ClearPenalties.Text = "Delete these O/all K's and Penalties"
        '
        'Ctx_DelFigs
        '
        Me.Ctx_DelFigs.Name = "Ctx_DelFigs"
        Me.Ctx_DelFigs.Size = New System.Drawing.Size(266, 22)
        Me.Ctx_DelFigs.Text = "Delete some figures from the sequence"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(263, 6)
        '
        'Ctx_Logo
        '
        Me.Ctx_Logo.Name = "Ctx_Logo"
        Me.Ctx_Logo.Size = New System.Drawing.Size(266, 22)
        Me.Ctx_Logo.Text = "Logo control"
        '
        'Ctx_SeqLocking
        '
        Me.Ctx_SeqLocking.Name = "Ctx_SeqLocking"
        Me.Ctx_SeqLocking.Size = New System.Drawing.Size(266, 22)
        Me.Ctx_SeqLocking.Text = "Lock or Unlock Sequences"
        '
        'Ctx_UserOptions
        '
        Me.Ctx_UserOptions.Name = "Ctx_UserOptions"
        Me.Ctx_UserOptions.Size = New System.Drawing.Size(266, 22)
        Me.Ctx_UserOptions.Text = "Contest settings and defaults"
        '
        'Ctx_HelpSystem
        '
        Me.Ctx_HelpSystem.Name = "Ctx_HelpSystem"
        Me.Ctx_HelpSystem.Size = New System.Drawing.Size(266, 22)
        Me.Ctx_HelpSystem.Text = "Instructions for this form"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(263, 6)
        '
        'Ctx_UndoChanges
        '
        Me.Ctx_UndoChanges.Name = "Ctx_UndoChanges"
        Me.Ctx_UndoChanges.Size = New System.Drawing.Size(266, 22)
        Me.Ctx_UndoChanges.Text = "Reset data to initial status"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.BackColor = System.Drawing.Color.Honeydew
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Ctx_Preview, Me.Ctx_Print, Me.Ctx_PrintDialog, Me.ToolStripSeparator8, Me.Ctx_PrintPageSizeAndMargins, Me.Ctx_Highlight, Me.ToolStripSeparator3, Me.Ctx_ImportKP, Me.Ctx_ImportOpenAero, Me.Ctx_ExportKP, Me.ToolStripSeparator9, Me.Ctx_ClearKfactors, Me.Ctx_ClearPenalties, Me.Ctx_DelFigs, Me.ToolStripSeparator4, Me.Ctx_SaveStay, Me.Ctx_SaveExit, Me.Ctx_DiscardExit, Me.ToolStripSeparator12, Me.Ctx_Logo, Me.Ctx_SeqLocking, Me.Ctx_UserOptions, Me.Ctx_HelpSystem, Me.ToolStripSeparator2, Me.Ctx_UndoChanges})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.ShowImageMargin = False
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(267, 458)
        '
        'Ctx_SaveStay
        '
        Me.Ctx_SaveStay.Name = "Ctx_SaveStay"
        Me.Ctx_SaveStay.Size = New System.Drawing.Size(266, 22)
        Me.Ctx_SaveStay.Text = "Save changes and Stay"
        '
        'Ctx_SaveExit
        '
        Me.Ctx_SaveExit.Name = "Ctx_SaveExit"
        Me.Ctx_SaveExit.Size = New System.Drawing.Size(266, 22)
        Me.Ctx_SaveExit.Text = "Save changes and Exit"
        '
        'Ctx_DiscardExit
        '
        Me.Ctx_DiscardExit.Name = "Ctx_DiscardExit"
        Me.Ctx_DiscardExit.Size = New System.Drawing.Size(266, 22)
        Me.Ctx_DiscardExit.Text = "Discard changes and Exit"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(263, 6)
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
        'CheckBox8
        '
        Me.CheckBox8.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox8.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox8.Location = New System.Drawing.Point(114, 237)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBox8.Size = New System.Drawing.Size(17, 21)
        Me.CheckBox8.TabIndex = 999
        Me.CheckBox8.Text = "Check1"
        Me.CheckBox8.UseVisualStyleBackColor = False
        '
        'CheckBox7
        '
        Me.CheckBox7.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox7.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox7.Location = New System.Drawing.Point(114, 321)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBox7.Size = New System.Drawing.Size(17, 21)
        Me.CheckBox7.TabIndex = 999
        Me.CheckBox7.Text = "Check1"
        Me.CheckBox7.UseVisualStyleBackColor = False
        '
        'CheckBox6
        '
        Me.CheckBox6.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox6.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox6.Location = New System.Drawing.Point(114, 300)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBox6.Size = New System.Drawing.Size(17, 21)
        Me.CheckBox6.TabIndex = 999
        Me.CheckBox6.Text = "Check1"
        Me.CheckBox6.UseVisualStyleBackColor = False
        '
        'CheckBox5
        '
        Me.CheckBox5.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox5.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox5.Location = New System.Drawing.Point(114, 174)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBox5.Size = New System.Drawing.Size(17, 21)
        Me.CheckBox5.TabIndex = 999
        Me.CheckBox5.Text = "Check1"
        Me.CheckBox5.UseVisualStyleBackColor = False
        '
        'CheckBox4
        '
        Me.CheckBox4.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox4.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox4.Location = New System.Drawing.Point(114, 217)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBox4.Size = New System.Drawing.Size(17, 21)
        Me.CheckBox4.TabIndex = 999
        Me.CheckBox4.Text = "Check1"
        Me.CheckBox4.UseVisualStyleBackColor = False
        '
        'CheckBox3
        '
        Me.CheckBox3.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox3.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox3.Location = New System.Drawing.Point(114, 445)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBox3.Size = New System.Drawing.Size(17, 21)
        Me.CheckBox3.TabIndex = 999
        Me.CheckBox3.Text = "Check1"
        Me.CheckBox3.UseVisualStyleBackColor = False
        '
        'CheckBox2
        '
        Me.CheckBox2.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox2.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox2.Location = New System.Drawing.Point(114, 195)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBox2.Size = New System.Drawing.Size(17, 21)
        Me.CheckBox2.TabIndex = 999
        Me.CheckBox2.Text = "Check1"
        Me.CheckBox2.UseVisualStyleBackColor = False
        '
        'CheckBox1
        '
        Me.CheckBox1.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox1.Location = New System.Drawing.Point(114, 366)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBox1.Size = New System.Drawing.Size(17, 21)
        Me.CheckBox1.TabIndex = 999
        Me.CheckBox1.Text = "Check1"
        Me.CheckBox1.UseVisualStyleBackColor = False
        '
        'CheckBox9
        '
        Me.CheckBox9.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox9.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBox9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox9.Location = New System.Drawing.Point(114, 258)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBox9.Size = New System.Drawing.Size(17, 21)
        Me.CheckBox9.TabIndex = 999
        Me.CheckBox9.Text = "Check1"
        Me.CheckBox9.UseVisualStyleBackColor = False
        '
        'CheckBox10
        '
        Me.CheckBox10.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox10.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBox10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBox10.Location = New System.Drawing.Point(114, 279)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBox10.Size = New System.Drawing.Size(17, 21)
        Me.CheckBox10.TabIndex = 999
        Me.CheckBox10.Text = "Check1"
        Me.CheckBox10.UseVisualStyleBackColor = False
        '
        'HdrStrip_61
        '
        Me.HdrStrip_61.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HdrStrip_61.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HdrStrip_61.ForeColor = System.Drawing.Color.White
        Me.HdrStrip_61.Location = New System.Drawing.Point(0, 0)
        Me.HdrStrip_61.Name = "HdrStrip_61"
        Me.HdrStrip_61.Size = New System.Drawing.Size(381, 23)
        Me.HdrStrip_61.TabIndex = 544
        Me.HdrStrip_61.Text = "  Overall K-factors in the sequence:"
        Me.HdrStrip_61.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Pan_Ko
        '
        Me.Pan_Ko.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Pan_Ko.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pan_Ko.Controls.Add(Me.Txt_OK03)
        Me.Pan_Ko.Controls.Add(Me.Label126)
        Me.Pan_Ko.Controls.Add(Me.Txt_OK01)
        Me.Pan_Ko.Controls.Add(Me.HdrStrip_61)
        Me.Pan_Ko.Controls.Add(Me.Txt_Ot02)
        Me.Pan_Ko.Controls.Add(Me.Label61)
        Me.Pan_Ko.Controls.Add(Me.CheckBox10)
        Me.Pan_Ko.Controls.Add(Me.Txt_OK02)
        Me.Pan_Ko.Controls.Add(Me.Label128)
        Me.Pan_Ko.Controls.Add(Me.Label79)
        Me.Pan_Ko.Controls.Add(Me.Chk_OK1)
        Me.Pan_Ko.Controls.Add(Me.Label80)
        Me.Pan_Ko.Controls.Add(Me.Label81)
        Me.Pan_Ko.Controls.Add(Me.CheckBox9)
        Me.Pan_Ko.Controls.Add(Me.Txt_Ot03)
        Me.Pan_Ko.Controls.Add(Me.Label82)
        Me.Pan_Ko.Controls.Add(Me.Chk_OK2)
        Me.Pan_Ko.Controls.Add(Me.Chk_OK3)
        Me.Pan_Ko.Controls.Add(Me.Txt_Ot01)
        Me.Pan_Ko.Controls.Add(Me.Label66)
        Me.Pan_Ko.Controls.Add(Me.Label65)
        Me.Pan_Ko.Controls.Add(Me.Label64)
        Me.Pan_Ko.Controls.Add(Me.CheckBox1)
        Me.Pan_Ko.Controls.Add(Me.CheckBox2)
        Me.Pan_Ko.Controls.Add(Me.CheckBox3)
        Me.Pan_Ko.Controls.Add(Me.CheckBox4)
        Me.Pan_Ko.Controls.Add(Me.CheckBox5)
        Me.Pan_Ko.Controls.Add(Me.CheckBox6)
        Me.Pan_Ko.Controls.Add(Me.CheckBox7)
        Me.Pan_Ko.Controls.Add(Me.CheckBox8)
        Me.Pan_Ko.Location = New System.Drawing.Point(352, 34)
        Me.Pan_Ko.Name = "Pan_Ko"
        Me.Pan_Ko.Size = New System.Drawing.Size(382, 117)
        Me.Pan_Ko.TabIndex = 539
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.BackColor = System.Drawing.Color.Transparent
        Me.Label66.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label66.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label66.Location = New System.Drawing.Point(65, 91)
        Me.Label66.Name = "Label66"
        Me.Label66.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label66.Size = New System.Drawing.Size(17, 12)
        Me.Label66.TabIndex = 110
        Me.Label66.Text = "# 3"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.BackColor = System.Drawing.Color.Transparent
        Me.Label65.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label65.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label65.Location = New System.Drawing.Point(65, 49)
        Me.Label65.Name = "Label65"
        Me.Label65.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label65.Size = New System.Drawing.Size(17, 12)
        Me.Label65.TabIndex = 108
        Me.Label65.Text = "# 1"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.BackColor = System.Drawing.Color.Transparent
        Me.Label64.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label64.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label64.Location = New System.Drawing.Point(65, 70)
        Me.Label64.Name = "Label64"
        Me.Label64.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label64.Size = New System.Drawing.Size(17, 12)
        Me.Label64.TabIndex = 110
        Me.Label64.Text = "# 2"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Frm_KfactorsAndPenalties
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(744, 639)
        Me.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Controls.Add(Me.Btn_SaveClose)
        Me.Controls.Add(Me.Btn_Output)
        Me.Controls.Add(Me.Pan_Pens)
        Me.Controls.Add(Me.Pan_Ko)
        Me.Controls.Add(Me.Pan_KFs)
        Me.Controls.Add(Me.Pan_Seq)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.Btn_ImpExp)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_KfactorsAndPenalties"
        Me.Text = "    Sequence K-factors and Penalties"
        Me.Kf_Panel.ResumeLayout(False)
        Me.Kf_Panel.PerformLayout()
        Me.Pan_FigNote.ResumeLayout(False)
        CType(Me.Pbx_Lock, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ImpExpMenu.ResumeLayout(False)
        Me.Pan_Seq.ResumeLayout(False)
        Me.Pan_Seq.PerformLayout()
        Me.Pan_SeqVer.ResumeLayout(False)
        Me.Pan_SeqVer.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Pan_KFs.ResumeLayout(False)
        Me.Pan_KFs.PerformLayout()
        Me.Pan_Pens.ResumeLayout(False)
        Me.Pan_Pens.PerformLayout()
        Me.OutputList.ResumeLayout(False)
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.SaveList.ResumeLayout(False)
        Me.Pan_Ko.ResumeLayout(False)
        Me.Pan_Ko.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
