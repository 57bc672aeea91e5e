Partial Class Frm_FPS_Criteria
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_FPS_Criteria))
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Txt_SF02 = New System.Windows.Forms.TextBox
        Me.Txt_SF08 = New System.Windows.Forms.TextBox
        Me.Txt_SF07 = New System.Windows.Forms.TextBox
        Me.Txt_SF09 = New System.Windows.Forms.TextBox
        Me.Txt_SF06 = New System.Windows.Forms.TextBox
        Me.Txt_SF05 = New System.Windows.Forms.TextBox
        Me.Txt_SF04 = New System.Windows.Forms.TextBox
        Me.Txt_SF03 = New System.Windows.Forms.TextBox
        Me.Txt_SF00 = New System.Windows.Forms.TextBox
        Me.Txt_SF01 = New System.Windows.Forms.TextBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Btn_CIVA = New System.Windows.Forms.Button
        Me.Txt_FPS1Punknown = New System.Windows.Forms.TextBox
        Me.Txt_FPS1Pknown = New System.Windows.Forms.TextBox
        Me.Txt_FPS1PcutNo = New System.Windows.Forms.TextBox
        Me.Txt_FPS1seqSD = New System.Windows.Forms.TextBox
        Me.Txt_FPS1figSD = New System.Windows.Forms.TextBox
        Me.Txt_FPSgroupMin = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Btn_ShowCIVA = New System.Windows.Forms.Button
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.PreviewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.PrintPageSizeAndMarginsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStrip_Highlight = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStrip_ShowCIVA = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStrip_UseCIVA = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStrip_SetAsDefault = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.UserOptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Backup = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpSystemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.UtilitiesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu_ShowCIVA = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu_UseCIVA = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu_SetAsDefault = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.Menu_Margins = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu_Defaults = New System.Windows.Forms.ToolStripMenuItem
        Me.OutputToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu_Preview = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu_Print = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu_PrintDialog = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.Menu_Logo = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu_Highlight = New System.Windows.Forms.ToolStripMenuItem
        Me.Menu_Info = New System.Windows.Forms.ToolStripMenuItem
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.HdrStrip_4 = New System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Pan_Recalc = New System.Windows.Forms.Panel
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Rad_FPS1 = New System.Windows.Forms.RadioButton
        Me.Rad_FPS2 = New System.Windows.Forms.RadioButton
        Me.Txt_FPS2seqSDlower = New System.Windows.Forms.TextBox
        Me.Txt_FPS2seqSDupper = New System.Windows.Forms.TextBox
        Me.Txt_FPS2figSDlower = New System.Windows.Forms.TextBox
        Me.Txt_FPS2figSDupper = New System.Windows.Forms.TextBox
        Me.HdrStrip_1 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.OutputList = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Output_Preview = New System.Windows.Forms.ToolStripMenuItem
        Me.Output_Print = New System.Windows.Forms.ToolStripMenuItem
        Me.OutputList_PrintDialog = New System.Windows.Forms.ToolStripMenuItem
        Me.Btn_Output = New System.Windows.Forms.Button
        Me.Btn_SaveClose = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Menu_TitleEdit = New System.Windows.Forms.ToolStripMenuItem
        Me.Panel2.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Pan_Recalc.SuspendLayout()
        Me.OutputList.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Txt_SF02)
        Me.Panel2.Controls.Add(Me.Txt_SF08)
        Me.Panel2.Controls.Add(Me.Txt_SF07)
        Me.Panel2.Controls.Add(Me.Txt_SF09)
        Me.Panel2.Controls.Add(Me.Txt_SF06)
        Me.Panel2.Controls.Add(Me.Txt_SF05)
        Me.Panel2.Controls.Add(Me.Txt_SF04)
        Me.Panel2.Controls.Add(Me.Txt_SF03)
        Me.Panel2.Location = New System.Drawing.Point(27, 109)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(256, 174)
        Me.Panel2.TabIndex = 95
        '
        'Txt_SF02
        '
        Me.Txt_SF02.BackColor = System.Drawing.Color.Ivory
        Me.Txt_SF02.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_SF02.ForeColor = System.Drawing.Color.DarkBlue
        Me.Txt_SF02.Location = New System.Drawing.Point(3, 3)
        Me.Txt_SF02.MaxLength = 48
        Me.Txt_SF02.Name = "Txt_SF02"
        Me.Txt_SF02.Size = New System.Drawing.Size(250, 20)
        Me.Txt_SF02.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.Txt_SF02, "Use up to 8 SuperFamily descriptions per current CIVA regulations" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "for grouping of" & _
                " Free sequence figures during FairPlay calculations")
        '
        'Txt_SF08
        '
        Me.Txt_SF08.BackColor = System.Drawing.Color.Ivory
        Me.Txt_SF08.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_SF08.ForeColor = System.Drawing.Color.DarkBlue
        Me.Txt_SF08.Location = New System.Drawing.Point(3, 129)
        Me.Txt_SF08.MaxLength = 48
        Me.Txt_SF08.Name = "Txt_SF08"
        Me.Txt_SF08.Size = New System.Drawing.Size(250, 20)
        Me.Txt_SF08.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.Txt_SF08, "Use up to 8 SuperFamily descriptions per current CIVA regulations" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "for grouping of" & _
                " Free sequence figures during FairPlay calculations")
        '
        'Txt_SF07
        '
        Me.Txt_SF07.BackColor = System.Drawing.Color.Ivory
        Me.Txt_SF07.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_SF07.ForeColor = System.Drawing.Color.DarkBlue
        Me.Txt_SF07.Location = New System.Drawing.Point(3, 108)
        Me.Txt_SF07.MaxLength = 48
        Me.Txt_SF07.Name = "Txt_SF07"
        Me.Txt_SF07.Size = New System.Drawing.Size(250, 20)
        Me.Txt_SF07.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.Txt_SF07, "Use up to 8 SuperFamily descriptions per current CIVA regulations" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "for grouping of" & _
                " Free sequence figures during FairPlay calculations")
        '
        'Txt_SF09
        '
        Me.Txt_SF09.BackColor = System.Drawing.Color.Ivory
        Me.Txt_SF09.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_SF09.ForeColor = System.Drawing.Color.DarkBlue
        Me.Txt_SF09.Location = New System.Drawing.Point(3, 150)
        Me.Txt_SF09.MaxLength = 48
        Me.Txt_SF09.Name = "Txt_SF09"
        Me.Txt_SF09.Size = New System.Drawing.Size(250, 20)
        Me.Txt_SF09.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.Txt_SF09, "Use up to 8 SuperFamily descriptions per current CIVA regulations" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "for grouping of" & _
                " Free sequence figures during FairPlay calculations")
        '
        'Txt_SF06
        '
        Me.Txt_SF06.BackColor = System.Drawing.Color.Ivory
        Me.Txt_SF06.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_SF06.ForeColor = System.Drawing.Color.DarkBlue
        Me.Txt_SF06.Location = New System.Drawing.Point(3, 87)
        Me.Txt_SF06.MaxLength = 48
        Me.Txt_SF06.Name = "Txt_SF06"
        Me.Txt_SF06.Size = New System.Drawing.Size(250, 20)
        Me.Txt_SF06.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.Txt_SF06, "Use up to 8 SuperFamily descriptions per current CIVA regulations" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "for grouping of" & _
                " Free sequence figures during FairPlay calculations")
        '
        'Txt_SF05
        '
        Me.Txt_SF05.BackColor = System.Drawing.Color.Ivory
        Me.Txt_SF05.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_SF05.ForeColor = System.Drawing.Color.DarkBlue
        Me.Txt_SF05.Location = New System.Drawing.Point(3, 66)
        Me.Txt_SF05.MaxLength = 48
        Me.Txt_SF05.Name = "Txt_SF05"
        Me.Txt_SF05.Size = New System.Drawing.Size(250, 20)
        Me.Txt_SF05.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.Txt_SF05, "Use up to 8 SuperFamily descriptions per current CIVA regulations" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "for grouping of" & _
                " Free sequence figures during FairPlay calculations")
        '
        'Txt_SF04
        '
        Me.Txt_SF04.BackColor = System.Drawing.Color.Ivory
        Me.Txt_SF04.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_SF04.ForeColor = System.Drawing.Color.DarkBlue
        Me.Txt_SF04.Location = New System.Drawing.Point(3, 45)
        Me.Txt_SF04.MaxLength = 48
        Me.Txt_SF04.Name = "Txt_SF04"
        Me.Txt_SF04.Size = New System.Drawing.Size(250, 20)
        Me.Txt_SF04.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.Txt_SF04, "Use up to 8 SuperFamily descriptions per current CIVA regulations" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "for grouping of" & _
                " Free sequence figures during FairPlay calculations")
        '
        'Txt_SF03
        '
        Me.Txt_SF03.BackColor = System.Drawing.Color.Ivory
        Me.Txt_SF03.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_SF03.ForeColor = System.Drawing.Color.DarkBlue
        Me.Txt_SF03.Location = New System.Drawing.Point(3, 24)
        Me.Txt_SF03.MaxLength = 48
        Me.Txt_SF03.Name = "Txt_SF03"
        Me.Txt_SF03.Size = New System.Drawing.Size(250, 20)
        Me.Txt_SF03.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.Txt_SF03, "Use up to 8 SuperFamily descriptions per current CIVA regulations" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "for grouping of" & _
                " Free sequence figures during FairPlay calculations")
        '
        'Txt_SF00
        '
        Me.Txt_SF00.BackColor = System.Drawing.Color.Ivory
        Me.Txt_SF00.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_SF00.ForeColor = System.Drawing.Color.DarkRed
        Me.Txt_SF00.Location = New System.Drawing.Point(30, 52)
        Me.Txt_SF00.MaxLength = 48
        Me.Txt_SF00.Name = "Txt_SF00"
        Me.Txt_SF00.Size = New System.Drawing.Size(250, 20)
        Me.Txt_SF00.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.Txt_SF00, "SuperFamilies 0 and 1 are reserved by the FP system for Harmony and Framing (posit" & _
                "ioning) respectively")
        '
        'Txt_SF01
        '
        Me.Txt_SF01.BackColor = System.Drawing.Color.Ivory
        Me.Txt_SF01.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_SF01.ForeColor = System.Drawing.Color.DarkRed
        Me.Txt_SF01.Location = New System.Drawing.Point(30, 73)
        Me.Txt_SF01.MaxLength = 48
        Me.Txt_SF01.Name = "Txt_SF01"
        Me.Txt_SF01.Size = New System.Drawing.Size(250, 20)
        Me.Txt_SF01.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.Txt_SF01, "SuperFamilies 0 and 1 are reserved by the FP system for Harmony and Framing (posi" & _
                "tioning) respectively")
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label32.Location = New System.Drawing.Point(285, 76)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(50, 12)
        Me.Label32.TabIndex = 94
        Me.Label32.Text = "Positioning"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label43.Location = New System.Drawing.Point(292, 35)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(32, 12)
        Me.Label43.TabIndex = 2
        Me.Label43.Text = "CIVA:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label5.Location = New System.Drawing.Point(285, 56)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(43, 12)
        Me.Label5.TabIndex = 94
        Me.Label5.Text = "Harmony"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label22.Location = New System.Drawing.Point(12, 263)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(10, 12)
        Me.Label22.TabIndex = 94
        Me.Label22.Text = "9"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label21.Location = New System.Drawing.Point(12, 242)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(10, 12)
        Me.Label21.TabIndex = 94
        Me.Label21.Text = "8"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label20.Location = New System.Drawing.Point(12, 221)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(10, 12)
        Me.Label20.TabIndex = 94
        Me.Label20.Text = "7"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label19.Location = New System.Drawing.Point(12, 200)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(10, 12)
        Me.Label19.TabIndex = 94
        Me.Label19.Text = "6"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label18.Location = New System.Drawing.Point(12, 179)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(10, 12)
        Me.Label18.TabIndex = 94
        Me.Label18.Text = "5"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24.Location = New System.Drawing.Point(48, 35)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(148, 12)
        Me.Label24.TabIndex = 2
        Me.Label24.Text = "SuperFamily description and scope"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23.Location = New System.Drawing.Point(8, 35)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(34, 12)
        Me.Label23.TabIndex = 2
        Me.Label23.Text = "SF No."
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label17.Location = New System.Drawing.Point(12, 158)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(10, 12)
        Me.Label17.TabIndex = 94
        Me.Label17.Text = "4"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label14.Location = New System.Drawing.Point(12, 137)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(10, 12)
        Me.Label14.TabIndex = 94
        Me.Label14.Text = "3"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label12.Location = New System.Drawing.Point(12, 116)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(10, 12)
        Me.Label12.TabIndex = 94
        Me.Label12.Text = "2"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.DarkRed
        Me.Label3.Location = New System.Drawing.Point(12, 76)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(10, 12)
        Me.Label3.TabIndex = 94
        Me.Label3.Text = "1"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.DarkRed
        Me.Label2.Location = New System.Drawing.Point(12, 55)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(10, 12)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "0"
        '
        'Btn_CIVA
        '
        Me.Btn_CIVA.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_CIVA.ForeColor = System.Drawing.Color.DarkRed
        Me.Btn_CIVA.Location = New System.Drawing.Point(474, 436)
        Me.Btn_CIVA.Name = "Btn_CIVA"
        Me.Btn_CIVA.Size = New System.Drawing.Size(178, 23)
        Me.Btn_CIVA.TabIndex = 16
        Me.Btn_CIVA.Text = "Use CIVA settings in this contest"
        Me.ToolTip1.SetToolTip(Me.Btn_CIVA, "Sets the confidence settings, the minimum analysis" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "group size, the re-calcu" & _
                "lation criteria and SuperFamilies" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2 to 7 to the current official" & _
                " CIVA FPS settings.")
        Me.Btn_CIVA.UseVisualStyleBackColor = True
        '
        'Txt_FPS1Punknown
        '
        Me.Txt_FPS1Punknown.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_FPS1Punknown.Location = New System.Drawing.Point(238, 53)
        Me.Txt_FPS1Punknown.MaxLength = 2
        Me.Txt_FPS1Punknown.Name = "Txt_FPS1Punknown"
        Me.Txt_FPS1Punknown.Size = New System.Drawing.Size(30, 20)
        Me.Txt_FPS1Punknown.TabIndex = 5
        Me.Txt_FPS1Punknown.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_FPS1Punknown, "Cut-off percentage for sequences previously" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "unknown and not practiced by each Pi" & _
                "lot")
        Me.Txt_FPS1Punknown.WordWrap = False
        '
        'Txt_FPS1Pknown
        '
        Me.Txt_FPS1Pknown.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_FPS1Pknown.Location = New System.Drawing.Point(238, 29)
        Me.Txt_FPS1Pknown.MaxLength = 2
        Me.Txt_FPS1Pknown.Name = "Txt_FPS1Pknown"
        Me.Txt_FPS1Pknown.Size = New System.Drawing.Size(30, 20)
        Me.Txt_FPS1Pknown.TabIndex = 4
        Me.Txt_FPS1Pknown.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_FPS1Pknown, "Cut-off percentage for sequences previously" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "known and practiced by each Pilot")
        Me.Txt_FPS1Pknown.WordWrap = False
        '
        'Txt_FPS1PcutNo
        '
        Me.Txt_FPS1PcutNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_FPS1PcutNo.Location = New System.Drawing.Point(238, 5)
        Me.Txt_FPS1PcutNo.MaxLength = 2
        Me.Txt_FPS1PcutNo.Name = "Txt_FPS1PcutNo"
        Me.Txt_FPS1PcutNo.Size = New System.Drawing.Size(30, 20)
        Me.Txt_FPS1PcutNo.TabIndex = 3
        Me.Txt_FPS1PcutNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_FPS1PcutNo, "The number of Pilots above which the FPS results must be" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "re-calculated excluding thos" & _
                "e with scores less than below:")
        Me.Txt_FPS1PcutNo.WordWrap = False
        '
        'Txt_FPS1seqSD
        '
        Me.Txt_FPS1seqSD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_FPS1seqSD.Location = New System.Drawing.Point(232, 136)
        Me.Txt_FPS1seqSD.MaxLength = 7
        Me.Txt_FPS1seqSD.Name = "Txt_FPS1seqSD"
        Me.Txt_FPS1seqSD.Size = New System.Drawing.Size(47, 20)
        Me.Txt_FPS1seqSD.TabIndex = 1
        Me.Txt_FPS1seqSD.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_FPS1seqSD, "Sequence scores confidence setting - normally 1.65 Std.Dev")
        '
        'Txt_FPS1figSD
        '
        Me.Txt_FPS1figSD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_FPS1figSD.Location = New System.Drawing.Point(232, 82)
        Me.Txt_FPS1figSD.MaxLength = 7
        Me.Txt_FPS1figSD.Name = "Txt_FPS1figSD"
        Me.Txt_FPS1figSD.Size = New System.Drawing.Size(47, 20)
        Me.Txt_FPS1figSD.TabIndex = 0
        Me.Txt_FPS1figSD.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_FPS1figSD, "Figure grades confidence setting - normally 2.24 Std.Dev")
        '
        'Txt_FPSgroupMin
        '
        Me.Txt_FPSgroupMin.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_FPSgroupMin.Location = New System.Drawing.Point(207, 178)
        Me.Txt_FPSgroupMin.MaxLength = 3
        Me.Txt_FPSgroupMin.Name = "Txt_FPSgroupMin"
        Me.Txt_FPSgroupMin.Size = New System.Drawing.Size(30, 20)
        Me.Txt_FPSgroupMin.TabIndex = 2
        Me.Txt_FPSgroupMin.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_FPSgroupMin, "Minimum allowed number of rows per group")
        Me.Txt_FPSgroupMin.WordWrap = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(20, 56)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(199, 13)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Unknown/Free-Unk scores are less than"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(20, 32)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(206, 13)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Free-Known/Free/4m scores are less than"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(15, 35)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(107, 26)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "FairPlay version used" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    in this contest file:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(14, 12)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(125, 12)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Re-calculate top Pilots when:"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Location = New System.Drawing.Point(16, 181)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(177, 13)
        Me.Label25.TabIndex = 0
        Me.Label25.Text = "Minimum No of data rows per group:"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(16, 139)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(126, 13)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "SD for Sequence scores:"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(269, 57)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(15, 13)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "%"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(269, 35)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(15, 13)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "%"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(16, 85)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(107, 13)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "SD for Figure grades:"
        '
        'ToolTip1
        '
        '
        'Btn_ShowCIVA
        '
        Me.Btn_ShowCIVA.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_ShowCIVA.Location = New System.Drawing.Point(310, 436)
        Me.Btn_ShowCIVA.Name = "Btn_ShowCIVA"
        Me.Btn_ShowCIVA.Size = New System.Drawing.Size(124, 23)
        Me.Btn_ShowCIVA.TabIndex = 23
        Me.Btn_ShowCIVA.Text = "Show CIVA settings"
        Me.ToolTip1.SetToolTip(Me.Btn_ShowCIVA, "Display a separate panel with" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the current CIVA FairPlay settings")
        Me.Btn_ShowCIVA.UseVisualStyleBackColor = True
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'PrintDocument1
        '
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.BackColor = System.Drawing.Color.Honeydew
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PreviewToolStripMenuItem, Me.PrintToolStripMenuItem, Me.ToolStripMenuItem1, Me.ToolStripSeparator1, Me.PrintPageSizeAndMarginsToolStripMenuItem, Me.ToolStrip_Highlight, Me.ToolStripSeparator8, Me.ToolStrip_ShowCIVA, Me.ToolStrip_UseCIVA, Me.ToolStrip_SetAsDefault, Me.ToolStripSeparator3, Me.UserOptionsToolStripMenuItem, Me.Backup, Me.HelpSystemToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.ShowImageMargin = False
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(240, 264)
        '
        'PreviewToolStripMenuItem
        '
        Me.PreviewToolStripMenuItem.Name = "PreviewToolStripMenuItem"
        Me.PreviewToolStripMenuItem.Size = New System.Drawing.Size(239, 22)
        Me.PreviewToolStripMenuItem.Text = "Preview                               Ctrl + W"
        '
        'PrintToolStripMenuItem
        '
        Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
        Me.PrintToolStripMenuItem.Size = New System.Drawing.Size(239, 22)
        Me.PrintToolStripMenuItem.Text = "Print                                     Ctrl + P"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Image = CType(resources.GetObject("ToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(239, 22)
        Me.ToolStripMenuItem1.Text = "Print dialog                           Ctrl + D"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(236, 6)
        '
        'PrintPageSizeAndMarginsToolStripMenuItem
        '
        Me.PrintPageSizeAndMarginsToolStripMenuItem.Name = "PrintPageSizeAndMarginsToolStripMenuItem"
        Me.PrintPageSizeAndMarginsToolStripMenuItem.Size = New System.Drawing.Size(239, 22)
        Me.PrintPageSizeAndMarginsToolStripMenuItem.Text = "Print page size and margins"
        '
        'ToolStrip_Highlight
        '
        Me.ToolStrip_Highlight.Name = "ToolStrip_Highlight"
        Me.ToolStrip_Highlight.Size = New System.Drawing.Size(239, 22)
        Me.ToolStrip_Highlight.Text = "Print highlighter on - click to turn off"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(236, 6)
        '
        'ToolStrip_ShowCIVA
        '
        Me.ToolStrip_ShowCIVA.Name = "ToolStrip_ShowCIVA"
        Me.ToolStrip_ShowCIVA.Size = New System.Drawing.Size(239, 22)
        Me.ToolStrip_ShowCIVA.Text = "Show the CIVA FairPlay settings"
        '
        'ToolStrip_UseCIVA
        '
        Me.ToolStrip_UseCIVA.Name = "ToolStrip_UseCIVA"
        Me.ToolStrip_UseCIVA.Size = New System.Drawing.Size(239, 22)
        Me.ToolStrip_UseCIVA.Text = "Use CIVA settings in this contest"
        '
        'ToolStrip_SetAsDefault
        '
        Me.ToolStrip_SetAsDefault.Name = "ToolStrip_SetAsDefault"
        Me.ToolStrip_SetAsDefault.Size = New System.Drawing.Size(239, 22)
        Me.ToolStrip_SetAsDefault.Text = "Make these your default settings"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(236, 6)
        '
        'UserOptionsToolStripMenuItem
        '
        Me.UserOptionsToolStripMenuItem.Name = "UserOptionsToolStripMenuItem"
        Me.UserOptionsToolStripMenuItem.Size = New System.Drawing.Size(239, 22)
        Me.UserOptionsToolStripMenuItem.Text = "Contest settings and defaults"
        '
        'Backup
        '
        Me.Backup.Name = "Backup"
        Me.Backup.Size = New System.Drawing.Size(239, 22)
        Me.Backup.Text = "Store a Back-Up copy of this contest file"
        '
        'HelpSystemToolStripMenuItem
        '
        Me.HelpSystemToolStripMenuItem.Name = "HelpSystemToolStripMenuItem"
        Me.HelpSystemToolStripMenuItem.Size = New System.Drawing.Size(239, 22)
        Me.HelpSystemToolStripMenuItem.Text = "Instructions for this form"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.MenuStrip1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UtilitiesToolStripMenuItem, Me.OutputToolStripMenuItem, Me.Menu_Info})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(660, 28)
        Me.MenuStrip1.TabIndex = 535
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'UtilitiesToolStripMenuItem
        '
        Me.UtilitiesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_ShowCIVA, Me.Menu_UseCIVA, Me.Menu_SetAsDefault, Me.Menu_TitleEdit, Me.ToolStripSeparator5, Me.Menu_Margins, Me.Menu_Defaults})
        Me.UtilitiesToolStripMenuItem.Image = My.Resources.Resources.menu_toolbox1
        Me.UtilitiesToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.UtilitiesToolStripMenuItem.Name = "UtilitiesToolStripMenuItem"
        Me.UtilitiesToolStripMenuItem.Size = New System.Drawing.Size(72, 24)
        Me.UtilitiesToolStripMenuItem.Text = "Toolbox"
        '
        'Menu_ShowCIVA
        '
        Me.Menu_ShowCIVA.Image = CType(resources.GetObject("Menu_ShowCIVA.Image"), System.Drawing.Image)
        Me.Menu_ShowCIVA.Name = "Menu_ShowCIVA"
        Me.Menu_ShowCIVA.Size = New System.Drawing.Size(227, 22)
        Me.Menu_ShowCIVA.Text = "Show the CIVA FairPlay settings"
        '
        'Menu_UseCIVA
        '
        Me.Menu_UseCIVA.Image = CType(resources.GetObject("Menu_UseCIVA.Image"), System.Drawing.Image)
        Me.Menu_UseCIVA.Name = "Menu_UseCIVA"
        Me.Menu_UseCIVA.Size = New System.Drawing.Size(227, 22)
        Me.Menu_UseCIVA.Text = "Use CIVA settings in this contest"
        '
        'Menu_SetAsDefault
        '
        Me.Menu_SetAsDefault.Image = CType(resources.GetObject("Menu_SetAsDefault.Image"), System.Drawing.Image)
        Me.Menu_SetAsDefault.Name = "Menu_SetAsDefault"
        Me.Menu_SetAsDefault.Size = New System.Drawing.Size(227, 22)
        Me.Menu_SetAsDefault.Text = "Make these your default settings"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(224, 6)
        '
        'Menu_Margins
        '
        Me.Menu_Margins.Image = CType(resources.GetObject("Menu_Margins.Image"), System.Drawing.Image)
        Me.Menu_Margins.Name = "Menu_Margins"
        Me.Menu_Margins.Size = New System.Drawing.Size(227, 22)
        Me.Menu_Margins.Text = "Print page size and margins"
        '
        'Menu_Defaults
        '
        Me.Menu_Defaults.Image = CType(resources.GetObject("Menu_Defaults.Image"), System.Drawing.Image)
        Me.Menu_Defaults.Name = "Menu_Defaults"
        Me.Menu_Defaults.Size = New System.Drawing.Size(227, 22)
        Me.Menu_Defaults.Text = "Contest settings and defaults"
        '
        'OutputToolStripMenuItem
        '
        Me.OutputToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_Preview, Me.Menu_Print, Me.Menu_PrintDialog, Me.ToolStripSeparator4, Me.Menu_Logo, Me.Menu_Highlight})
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
        Me.Menu_Preview.Size = New System.Drawing.Size(240, 22)
        Me.Menu_Preview.Text = "Preview                       Ctrl + W"
        '
        'Menu_Print
        '
        Me.Menu_Print.Image = CType(resources.GetObject("Menu_Print.Image"), System.Drawing.Image)
        Me.Menu_Print.Name = "Menu_Print"
        Me.Menu_Print.Size = New System.Drawing.Size(240, 22)
        Me.Menu_Print.Text = "Print                             Ctrl + P"
        '
        'Menu_PrintDialog
        '
        Me.Menu_PrintDialog.Image = CType(resources.GetObject("Menu_PrintDialog.Image"), System.Drawing.Image)
        Me.Menu_PrintDialog.Name = "Menu_PrintDialog"
        Me.Menu_PrintDialog.Size = New System.Drawing.Size(240, 22)
        Me.Menu_PrintDialog.Text = "Print dialog                   Ctrl + D"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(237, 6)
        '
        'Menu_Logo
        '
        Me.Menu_Logo.Image = CType(resources.GetObject("Menu_Logo.Image"), System.Drawing.Image)
        Me.Menu_Logo.Name = "Menu_Logo"
        Me.Menu_Logo.Size = New System.Drawing.Size(240, 22)
        Me.Menu_Logo.Text = "Logo control"
        '
        'Menu_Highlight
        '
        Me.Menu_Highlight.Name = "Menu_Highlight"
        Me.Menu_Highlight.Size = New System.Drawing.Size(240, 22)
        Me.Menu_Highlight.Text = "Print highlighter on - click to turn off"
        '
        'Menu_Info
        '
        Me.Menu_Info.Image = My.Resources.Resources.menu_help1
        Me.Menu_Info.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Menu_Info.Name = "Menu_Info"
        Me.Menu_Info.Size = New System.Drawing.Size(61, 24)
        Me.Menu_Info.Text = "Help"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.HdrStrip_4)
        Me.Panel3.Controls.Add(Me.Panel2)
        Me.Panel3.Controls.Add(Me.Label23)
        Me.Panel3.Controls.Add(Me.Txt_SF00)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.Txt_SF01)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.Label32)
        Me.Panel3.Controls.Add(Me.Label12)
        Me.Panel3.Controls.Add(Me.Label14)
        Me.Panel3.Controls.Add(Me.Label17)
        Me.Panel3.Controls.Add(Me.Label24)
        Me.Panel3.Controls.Add(Me.Label18)
        Me.Panel3.Controls.Add(Me.Label19)
        Me.Panel3.Controls.Add(Me.Label20)
        Me.Panel3.Controls.Add(Me.Label43)
        Me.Panel3.Controls.Add(Me.Label21)
        Me.Panel3.Controls.Add(Me.Label22)
        Me.Panel3.Controls.Add(Me.Label5)
        Me.Panel3.Location = New System.Drawing.Point(310, 140)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(341, 290)
        Me.Panel3.TabIndex = 536
        '
        'HdrStrip_4
        '
        Me.HdrStrip_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HdrStrip_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HdrStrip_4.ForeColor = System.Drawing.Color.White
        Me.HdrStrip_4.Location = New System.Drawing.Point(0, 0)
        Me.HdrStrip_4.Name = "HdrStrip_4"
        Me.HdrStrip_4.Size = New System.Drawing.Size(341, 23)
        Me.HdrStrip_4.TabIndex = 216
        Me.HdrStrip_4.Text = "   FPS Free Sequence SuperFamilies: "
        Me.HdrStrip_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.Pan_Recalc)
        Me.Panel4.Controls.Add(Me.Label28)
        Me.Panel4.Controls.Add(Me.Label1)
        Me.Panel4.Controls.Add(Me.Rad_FPS1)
        Me.Panel4.Controls.Add(Me.Txt_FPS1figSD)
        Me.Panel4.Controls.Add(Me.Rad_FPS2)
        Me.Panel4.Controls.Add(Me.Txt_FPS1seqSD)
        Me.Panel4.Controls.Add(Me.Txt_FPS2seqSDlower)
        Me.Panel4.Controls.Add(Me.Txt_FPS2seqSDupper)
        Me.Panel4.Controls.Add(Me.Txt_FPS2figSDlower)
        Me.Panel4.Controls.Add(Me.Txt_FPS2figSDupper)
        Me.Panel4.Controls.Add(Me.HdrStrip_1)
        Me.Panel4.Controls.Add(Me.Label13)
        Me.Panel4.Controls.Add(Me.Label48)
        Me.Panel4.Controls.Add(Me.Label50)
        Me.Panel4.Controls.Add(Me.Label49)
        Me.Panel4.Controls.Add(Me.Label47)
        Me.Panel4.Controls.Add(Me.Label7)
        Me.Panel4.Controls.Add(Me.Txt_FPSgroupMin)
        Me.Panel4.Controls.Add(Me.Label15)
        Me.Panel4.Controls.Add(Me.Label25)
        Me.Panel4.Location = New System.Drawing.Point(8, 140)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(295, 290)
        Me.Panel4.TabIndex = 537
        '
        'Pan_Recalc
        '
        Me.Pan_Recalc.BackColor = System.Drawing.Color.Transparent
        Me.Pan_Recalc.Controls.Add(Me.Label6)
        Me.Pan_Recalc.Controls.Add(Me.Label9)
        Me.Pan_Recalc.Controls.Add(Me.Label8)
        Me.Pan_Recalc.Controls.Add(Me.Label16)
        Me.Pan_Recalc.Controls.Add(Me.Label11)
        Me.Pan_Recalc.Controls.Add(Me.Txt_FPS1PcutNo)
        Me.Pan_Recalc.Controls.Add(Me.Txt_FPS1Punknown)
        Me.Pan_Recalc.Controls.Add(Me.Txt_FPS1Pknown)
        Me.Pan_Recalc.Location = New System.Drawing.Point(2, 204)
        Me.Pan_Recalc.Name = "Pan_Recalc"
        Me.Pan_Recalc.Size = New System.Drawing.Size(291, 79)
        Me.Pan_Recalc.TabIndex = 585
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label28.Location = New System.Drawing.Point(236, 54)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(37, 12)
        Me.Label28.TabIndex = 2
        Me.Label28.Text = "To 2017"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label1.Location = New System.Drawing.Point(168, 54)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(49, 12)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "From 2018"
        '
        'Rad_FPS1
        '
        Me.Rad_FPS1.AutoSize = True
        Me.Rad_FPS1.Location = New System.Drawing.Point(235, 33)
        Me.Rad_FPS1.Name = "Rad_FPS1"
        Me.Rad_FPS1.Size = New System.Drawing.Size(45, 17)
        Me.Rad_FPS1.TabIndex = 583
        Me.Rad_FPS1.TabStop = True
        Me.Rad_FPS1.Text = "FPS"
        Me.Rad_FPS1.UseVisualStyleBackColor = True
        '
        'Rad_FPS2
        '
        Me.Rad_FPS2.AutoSize = True
        Me.Rad_FPS2.Location = New System.Drawing.Point(168, 33)
        Me.Rad_FPS2.Name = "Rad_FPS2"
        Me.Rad_FPS2.Size = New System.Drawing.Size(51, 17)
        Me.Rad_FPS2.TabIndex = 583
        Me.Rad_FPS2.TabStop = True
        Me.Rad_FPS2.Text = "FPS2"
        Me.Rad_FPS2.UseVisualStyleBackColor = True
        '
        'Txt_FPS2seqSDlower
        '
        Me.Txt_FPS2seqSDlower.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_FPS2seqSDlower.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Txt_FPS2seqSDlower.Location = New System.Drawing.Point(170, 124)
        Me.Txt_FPS2seqSDlower.MaxLength = 4
        Me.Txt_FPS2seqSDlower.Name = "Txt_FPS2seqSDlower"
        Me.Txt_FPS2seqSDlower.Size = New System.Drawing.Size(47, 20)
        Me.Txt_FPS2seqSDlower.TabIndex = 2
        Me.Txt_FPS2seqSDlower.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Txt_FPS2seqSDlower.WordWrap = False
        '
        'Txt_FPS2seqSDupper
        '
        Me.Txt_FPS2seqSDupper.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_FPS2seqSDupper.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Txt_FPS2seqSDupper.Location = New System.Drawing.Point(170, 148)
        Me.Txt_FPS2seqSDupper.MaxLength = 4
        Me.Txt_FPS2seqSDupper.Name = "Txt_FPS2seqSDupper"
        Me.Txt_FPS2seqSDupper.Size = New System.Drawing.Size(47, 20)
        Me.Txt_FPS2seqSDupper.TabIndex = 3
        Me.Txt_FPS2seqSDupper.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_FPS2figSDlower
        '
        Me.Txt_FPS2figSDlower.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_FPS2figSDlower.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Txt_FPS2figSDlower.Location = New System.Drawing.Point(170, 70)
        Me.Txt_FPS2figSDlower.MaxLength = 4
        Me.Txt_FPS2figSDlower.Name = "Txt_FPS2figSDlower"
        Me.Txt_FPS2figSDlower.Size = New System.Drawing.Size(47, 20)
        Me.Txt_FPS2figSDlower.TabIndex = 0
        Me.Txt_FPS2figSDlower.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Txt_FPS2figSDlower.WordWrap = False
        '
        'Txt_FPS2figSDupper
        '
        Me.Txt_FPS2figSDupper.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_FPS2figSDupper.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Txt_FPS2figSDupper.Location = New System.Drawing.Point(170, 94)
        Me.Txt_FPS2figSDupper.MaxLength = 4
        Me.Txt_FPS2figSDupper.Name = "Txt_FPS2figSDupper"
        Me.Txt_FPS2figSDupper.Size = New System.Drawing.Size(47, 20)
        Me.Txt_FPS2figSDupper.TabIndex = 1
        Me.Txt_FPS2figSDupper.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Txt_FPS2figSDupper.WordWrap = False
        '
        'HdrStrip_1
        '
        Me.HdrStrip_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HdrStrip_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HdrStrip_1.ForeColor = System.Drawing.Color.White
        Me.HdrStrip_1.Location = New System.Drawing.Point(0, 0)
        Me.HdrStrip_1.Name = "HdrStrip_1"
        Me.HdrStrip_1.Size = New System.Drawing.Size(295, 23)
        Me.HdrStrip_1.TabIndex = 216
        Me.HdrStrip_1.Text = "   FairPlay System Operating Criteria: "
        Me.HdrStrip_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.DimGray
        Me.Label48.Location = New System.Drawing.Point(151, 98)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(14, 12)
        Me.Label48.TabIndex = 0
        Me.Label48.Text = "Hi"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.DimGray
        Me.Label50.Location = New System.Drawing.Point(151, 152)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(14, 12)
        Me.Label50.TabIndex = 0
        Me.Label50.Text = "Hi"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.DimGray
        Me.Label49.Location = New System.Drawing.Point(151, 128)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(15, 12)
        Me.Label49.TabIndex = 0
        Me.Label49.Text = "Lo"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.DimGray
        Me.Label47.Location = New System.Drawing.Point(151, 74)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(15, 12)
        Me.Label47.TabIndex = 0
        Me.Label47.Text = "Lo"
        '
        'OutputList
        '
        Me.OutputList.AutoSize = False
        Me.OutputList.BackColor = System.Drawing.Color.Honeydew
        Me.OutputList.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OutputList.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Output_Preview, Me.Output_Print, Me.OutputList_PrintDialog})
        Me.OutputList.Name = "CtxMenuOutput"
        Me.OutputList.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.OutputList.Size = New System.Drawing.Size(155, 69)
        '
        'Output_Preview
        '
        Me.Output_Preview.Image = CType(resources.GetObject("Output_Preview.Image"), System.Drawing.Image)
        Me.Output_Preview.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Output_Preview.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Output_Preview.Name = "Output_Preview"
        Me.Output_Preview.Size = New System.Drawing.Size(183, 22)
        Me.Output_Preview.Text = "Preview           Ctrl + W"
        Me.Output_Preview.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Output_Print
        '
        Me.Output_Print.Image = My.Resources.Resources.btn_printer0
        Me.Output_Print.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Output_Print.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Output_Print.Name = "Output_Print"
        Me.Output_Print.Size = New System.Drawing.Size(183, 22)
        Me.Output_Print.Text = "Print                 Ctrl + P"
        '
        'OutputList_PrintDialog
        '
        Me.OutputList_PrintDialog.Image = CType(resources.GetObject("OutputList_PrintDialog.Image"), System.Drawing.Image)
        Me.OutputList_PrintDialog.Name = "OutputList_PrintDialog"
        Me.OutputList_PrintDialog.Size = New System.Drawing.Size(183, 22)
        Me.OutputList_PrintDialog.Text = "Print dialog      Ctrl + D"
        '
        'Btn_Output
        '
        Me.Btn_Output.ForeColor = System.Drawing.Color.DarkBlue
        Me.Btn_Output.Image = CType(resources.GetObject("Btn_Output.Image"), System.Drawing.Image)
        Me.Btn_Output.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_Output.Location = New System.Drawing.Point(116, 436)
        Me.Btn_Output.Name = "Btn_Output"
        Me.Btn_Output.Size = New System.Drawing.Size(91, 23)
        Me.Btn_Output.TabIndex = 574
        Me.Btn_Output.Text = "     Output ..."
        Me.Btn_Output.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_Output.UseVisualStyleBackColor = True
        '
        'Btn_SaveClose
        '
        Me.Btn_SaveClose.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn_SaveClose.Image = CType(resources.GetObject("Btn_SaveClose.Image"), System.Drawing.Image)
        Me.Btn_SaveClose.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_SaveClose.Location = New System.Drawing.Point(9, 436)
        Me.Btn_SaveClose.Name = "Btn_SaveClose"
        Me.Btn_SaveClose.Size = New System.Drawing.Size(103, 23)
        Me.Btn_SaveClose.TabIndex = 573
        Me.Btn_SaveClose.Text = "Close the Form"
        Me.Btn_SaveClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Btn_SaveClose.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.SeaShell
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.Label26)
        Me.Panel1.Controls.Add(Me.Label29)
        Me.Panel1.Controls.Add(Me.Label27)
        Me.Panel1.Location = New System.Drawing.Point(8, 38)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(643, 93)
        Me.Panel1.TabIndex = 585
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.SeaShell
        Me.Label4.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label4.Location = New System.Drawing.Point(8, 6)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(533, 13)
        Me.Label4.TabIndex = 584
        Me.Label4.Text = "Two sets of FPS operating criteria are available. At CIVA events from 2018 onward" & _
            "s the use of FPS2 is required."
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.SeaShell
        Me.Label10.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label10.Location = New System.Drawing.Point(17, 25)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(26, 13)
        Me.Label10.TabIndex = 584
        Me.Label10.Text = "Old:"
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.SeaShell
        Me.Label26.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label26.Location = New System.Drawing.Point(48, 25)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(578, 29)
        Me.Label26.TabIndex = 584
        Me.Label26.Text = resources.GetString("Label26.Text")
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.SeaShell
        Me.Label29.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label29.Location = New System.Drawing.Point(47, 56)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(579, 29)
        Me.Label29.TabIndex = 584
        Me.Label29.Text = resources.GetString("Label29.Text")
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.SeaShell
        Me.Label27.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label27.Location = New System.Drawing.Point(17, 56)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(32, 13)
        Me.Label27.TabIndex = 584
        Me.Label27.Text = "New:"
        '
        'Menu_TitleEdit
        '
        Me.Menu_TitleEdit.Image = CType(resources.GetObject("Menu_TitleEdit.Image"), System.Drawing.Image)
        Me.Menu_TitleEdit.Name = "Menu_TitleEdit"
        Me.Menu_TitleEdit.Size = New System.Drawing.Size(227, 22)
        Me.Menu_TitleEdit.Text = "Output title editing (set in code)"
        '
        'Frm_FPS_Criteria
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(660, 467)
        Me.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Btn_Output)
        Me.Controls.Add(Me.Btn_SaveClose)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.Btn_ShowCIVA)
        Me.Controls.Add(Me.Btn_CIVA)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_FPS_Criteria"
        Me.Text = "    FairPlay System operating criteria"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Pan_Recalc.ResumeLayout(False)
        Me.Pan_Recalc.PerformLayout()
        Me.OutputList.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
