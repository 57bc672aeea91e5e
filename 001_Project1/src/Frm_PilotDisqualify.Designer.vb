<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_PilotDisqualify
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_PilotDisqualify))
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Txt_DisQualFigNo = New System.Windows.Forms.TextBox()
        Me.Lab_DisqualFigNo = New System.Windows.Forms.Label()
        Me.Lab_Proceed = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Lab_ReInstate = New System.Windows.Forms.Label()
        Me.Lab_SeqStyle = New System.Windows.Forms.Label()
        Me.ComboSeq = New System.Windows.Forms.ComboBox()
        Me.Btn_ReInstate = New System.Windows.Forms.Button()
        Me.ComboPilotName = New System.Windows.Forms.ComboBox()
        Me.Btn_Disqualify = New System.Windows.Forms.Button()
        Me.Txt_DisqualReason = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Lab_ChrsLeft = New System.Windows.Forms.Label()
        Me.Lab_PilotStatus = New System.Windows.Forms.Label()
        Me.Lab_DisqualReason = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Pbx_Lock = New System.Windows.Forms.PictureBox()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SequenceLocking_ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_Preview = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_Print = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_PrintDialog = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLogo = New System.Windows.Forms.ToolStripMenuItem()
        Me.Toolstrip_Highlight = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStrip_Help = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.UtilitiesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Disqualify = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_ReInstate = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_Locking = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_TitleEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Defaults = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Backup = New System.Windows.Forms.ToolStripMenuItem()
        Me.OutputToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Preview = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Print = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_PrintDialog = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_Logo = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Margins = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_Highlight = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Info = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Rad_Number = New System.Windows.Forms.RadioButton()
        Me.Rad_Level = New System.Windows.Forms.RadioButton()
        Me.Rad_Title = New System.Windows.Forms.RadioButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.HdrStrip_DisqualDetails = New System.Windows.Forms.Label()
        Me.Btn_Output = New System.Windows.Forms.Button()
        Me.OutputList = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.OutputPreview = New System.Windows.Forms.ToolStripMenuItem()
        Me.OutputPrint = New System.Windows.Forms.ToolStripMenuItem()
        Me.Output_PrintDialog = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer_DropList = New System.Windows.Forms.Timer(Me.components)
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Btn_CloseForm = New System.Windows.Forms.Button()
        CType(Me.Pbx_Lock, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.OutputList.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Maroon
        Me.Label2.Location = New System.Drawing.Point(12, 146)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(381, 26)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "You must have direct authorisation from either the Contest Jury, the Chief Judge" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "or the Contest Director to carry out this procedure"
        '
        'Txt_DisQualFigNo
        '
        Me.Txt_DisQualFigNo.BackColor = System.Drawing.Color.Ivory
        Me.Txt_DisQualFigNo.Location = New System.Drawing.Point(368, 188)
        Me.Txt_DisQualFigNo.MaxLength = 2
        Me.Txt_DisQualFigNo.Name = "Txt_DisQualFigNo"
        Me.Txt_DisQualFigNo.Size = New System.Drawing.Size(34, 20)
        Me.Txt_DisQualFigNo.TabIndex = 5
        Me.Txt_DisQualFigNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_DisQualFigNo, "Enter the figure number that caused the disqualification, or " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "enter a '0' (zero) if the disqualifica" & _
        "tion was for some other reason")
        '
        'Lab_DisqualFigNo
        '
        Me.Lab_DisqualFigNo.AutoSize = True
        Me.Lab_DisqualFigNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_DisqualFigNo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_DisqualFigNo.Location = New System.Drawing.Point(12, 184)
        Me.Lab_DisqualFigNo.Name = "Lab_DisqualFigNo"
        Me.Lab_DisqualFigNo.Size = New System.Drawing.Size(295, 26)
        Me.Lab_DisqualFigNo.TabIndex = 3
        Me.Lab_DisqualFigNo.Text = "1.  Give the figure number that caused disqualification" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "     Enter ""0"" (zero) if the disqualification is" & _
        " for another reason:"
        '
        'Lab_Proceed
        '
        Me.Lab_Proceed.AutoSize = True
        Me.Lab_Proceed.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_Proceed.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_Proceed.Location = New System.Drawing.Point(103, 284)
        Me.Lab_Proceed.Name = "Lab_Proceed"
        Me.Lab_Proceed.Size = New System.Drawing.Size(250, 13)
        Me.Lab_Proceed.TabIndex = 3
        Me.Lab_Proceed.Text = "File the disqualification for this Pilot in this sequence"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(13, 91)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(27, 13)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Pilot"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(12, 51)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(56, 13)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Sequence"
        '
        'Lab_ReInstate
        '
        Me.Lab_ReInstate.AutoSize = True
        Me.Lab_ReInstate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_ReInstate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_ReInstate.Location = New System.Drawing.Point(103, 307)
        Me.Lab_ReInstate.Name = "Lab_ReInstate"
        Me.Lab_ReInstate.Size = New System.Drawing.Size(273, 13)
        Me.Lab_ReInstate.TabIndex = 3
        Me.Lab_ReInstate.Text = "Restore this Pilot back to scoring status in this sequence"
        '
        'Lab_SeqStyle
        '
        Me.Lab_SeqStyle.AutoSize = True
        Me.Lab_SeqStyle.BackColor = System.Drawing.Color.Transparent
        Me.Lab_SeqStyle.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lab_SeqStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_SeqStyle.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_SeqStyle.Location = New System.Drawing.Point(74, 69)
        Me.Lab_SeqStyle.Name = "Lab_SeqStyle"
        Me.Lab_SeqStyle.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lab_SeqStyle.Size = New System.Drawing.Size(207, 12)
        Me.Lab_SeqStyle.TabIndex = 541
        Me.Lab_SeqStyle.Text = "Sequence type and FP setting - text set in code ..."
        Me.Lab_SeqStyle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboSeq
        '
        Me.ComboSeq.BackColor = System.Drawing.Color.Honeydew
        Me.ComboSeq.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboSeq.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboSeq.FormattingEnabled = True
        Me.ComboSeq.Location = New System.Drawing.Point(72, 46)
        Me.ComboSeq.Name = "ComboSeq"
        Me.ComboSeq.Size = New System.Drawing.Size(294, 21)
        Me.ComboSeq.TabIndex = 7
        '
        'Btn_ReInstate
        '
        Me.Btn_ReInstate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_ReInstate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_ReInstate.ForeColor = System.Drawing.Color.DarkGreen
        Me.Btn_ReInstate.Image = CType(resources.GetObject("Btn_ReInstate.Image"), System.Drawing.Image)
        Me.Btn_ReInstate.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Btn_ReInstate.Location = New System.Drawing.Point(24, 302)
        Me.Btn_ReInstate.Name = "Btn_ReInstate"
        Me.Btn_ReInstate.Size = New System.Drawing.Size(78, 23)
        Me.Btn_ReInstate.TabIndex = 7
        Me.Btn_ReInstate.Text = "  Restore"
        Me.Btn_ReInstate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.Btn_ReInstate, "Re-Instate this Pilot to full scoring status, ie. not disqualified")
        Me.Btn_ReInstate.UseVisualStyleBackColor = True
        '
        'ComboPilotName
        '
        Me.ComboPilotName.BackColor = System.Drawing.Color.Honeydew
        Me.ComboPilotName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboPilotName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboPilotName.FormattingEnabled = True
        Me.ComboPilotName.Location = New System.Drawing.Point(72, 88)
        Me.ComboPilotName.MaxDropDownItems = 20
        Me.ComboPilotName.Name = "ComboPilotName"
        Me.ComboPilotName.Size = New System.Drawing.Size(233, 21)
        Me.ComboPilotName.TabIndex = 6
        '
        'Btn_Disqualify
        '
        Me.Btn_Disqualify.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_Disqualify.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Disqualify.ForeColor = System.Drawing.Color.DarkRed
        Me.Btn_Disqualify.Image = CType(resources.GetObject("Btn_Disqualify.Image"), System.Drawing.Image)
        Me.Btn_Disqualify.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_Disqualify.Location = New System.Drawing.Point(24, 279)
        Me.Btn_Disqualify.Name = "Btn_Disqualify"
        Me.Btn_Disqualify.Size = New System.Drawing.Size(78, 23)
        Me.Btn_Disqualify.TabIndex = 4
        Me.Btn_Disqualify.Text = "Disqualify"
        Me.Btn_Disqualify.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Btn_Disqualify, "Proceed with the disqualification of this Pilot")
        Me.Btn_Disqualify.UseVisualStyleBackColor = True
        '
        'Txt_DisqualReason
        '
        Me.Txt_DisqualReason.BackColor = System.Drawing.Color.Ivory
        Me.Txt_DisqualReason.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_DisqualReason.Location = New System.Drawing.Point(12, 237)
        Me.Txt_DisqualReason.MaxLength = 90
        Me.Txt_DisqualReason.Multiline = True
        Me.Txt_DisqualReason.Name = "Txt_DisqualReason"
        Me.Txt_DisqualReason.Size = New System.Drawing.Size(390, 33)
        Me.Txt_DisqualReason.TabIndex = 4
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label10.Location = New System.Drawing.Point(354, 284)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(28, 13)
        Me.Label10.TabIndex = 3
        Me.Label10.Text = "or ..."
        '
        'Lab_ChrsLeft
        '
        Me.Lab_ChrsLeft.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_ChrsLeft.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_ChrsLeft.Location = New System.Drawing.Point(268, 221)
        Me.Lab_ChrsLeft.Name = "Lab_ChrsLeft"
        Me.Lab_ChrsLeft.Size = New System.Drawing.Size(98, 13)
        Me.Lab_ChrsLeft.TabIndex = 3
        Me.Lab_ChrsLeft.Text = "chrs. remaining: 90"
        Me.Lab_ChrsLeft.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Lab_PilotStatus
        '
        Me.Lab_PilotStatus.AutoSize = True
        Me.Lab_PilotStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_PilotStatus.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_PilotStatus.Location = New System.Drawing.Point(12, 121)
        Me.Lab_PilotStatus.Name = "Lab_PilotStatus"
        Me.Lab_PilotStatus.Size = New System.Drawing.Size(303, 13)
        Me.Lab_PilotStatus.TabIndex = 3
        Me.Lab_PilotStatus.Text = "Status:  This Pilot is currently NOT disqualified in this sequence"
        '
        'Lab_DisqualReason
        '
        Me.Lab_DisqualReason.AutoSize = True
        Me.Lab_DisqualReason.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_DisqualReason.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_DisqualReason.Location = New System.Drawing.Point(12, 220)
        Me.Lab_DisqualReason.Name = "Lab_DisqualReason"
        Me.Lab_DisqualReason.Size = New System.Drawing.Size(225, 13)
        Me.Lab_DisqualReason.TabIndex = 3
        Me.Lab_DisqualReason.Text = "2.  Describe the reason for the disqualification:"
        '
        'Pbx_Lock
        '
        Me.Pbx_Lock.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Pbx_Lock.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Pbx_Lock.Location = New System.Drawing.Point(370, 45)
        Me.Pbx_Lock.Name = "Pbx_Lock"
        Me.Pbx_Lock.Size = New System.Drawing.Size(23, 23)
        Me.Pbx_Lock.TabIndex = 575
        Me.Pbx_Lock.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Pbx_Lock, "Change sequence" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Lock/Unlock state")
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.BackColor = System.Drawing.Color.Honeydew
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStrip_Preview, Me.ToolStrip_Print, Me.ToolStrip_PrintDialog, Me.ToolStripSeparator6, Me.ToolStripLogo, Me.SequenceLocking_ToolStripMenuItem, Me.Toolstrip_Highlight, Me.ToolStripSeparator5, Me.ToolStrip_Help})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.ShowImageMargin = False
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(245, 170)
        '
        'SequenceLocking_ToolStripMenuItem
        '
        Me.SequenceLocking_ToolStripMenuItem.Name = "SequenceLocking_ToolStripMenuItem"
        Me.SequenceLocking_ToolStripMenuItem.Size = New System.Drawing.Size(244, 22)
        Me.SequenceLocking_ToolStripMenuItem.Text = "Lock or Unlock Sequences"
        '
        'ToolStrip_Preview
        '
        Me.ToolStrip_Preview.Name = "ToolStrip_Preview"
        Me.ToolStrip_Preview.Size = New System.Drawing.Size(244, 22)
        Me.ToolStrip_Preview.Text = "Preview                                Ctrl + W"
        '
        'ToolStrip_Print
        '
        Me.ToolStrip_Print.Name = "ToolStrip_Print"
        Me.ToolStrip_Print.Size = New System.Drawing.Size(244, 22)
        Me.ToolStrip_Print.Text = "Print                                      Ctrl + P"
        '
        'ToolStrip_PrintDialog
        '
        Me.ToolStrip_PrintDialog.Name = "ToolStrip_PrintDialog"
        Me.ToolStrip_PrintDialog.Size = New System.Drawing.Size(244, 22)
        Me.ToolStrip_PrintDialog.Text = "Print dialog                          Ctrl + D"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(241, 6)
        '
        'ToolStripLogo
        '
        Me.ToolStripLogo.Name = "ToolStripLogo"
        Me.ToolStripLogo.Size = New System.Drawing.Size(244, 22)
        Me.ToolStripLogo.Text = "Logo control"
        '
        'Toolstrip_Highlight
        '
        Me.Toolstrip_Highlight.Name = "Toolstrip_Highlight"
        Me.Toolstrip_Highlight.Size = New System.Drawing.Size(244, 22)
        Me.Toolstrip_Highlight.Text = "Print highlighter on - click to turn off"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(241, 6)
        '
        'ToolStrip_Help
        '
        Me.ToolStrip_Help.Name = "ToolStrip_Help"
        Me.ToolStrip_Help.Size = New System.Drawing.Size(244, 22)
        Me.ToolStrip_Help.Text = "Instructions for this form"
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.MenuStrip1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UtilitiesToolStripMenuItem, Me.OutputToolStripMenuItem, Me.Menu_Info})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(781, 24)
        Me.MenuStrip1.TabIndex = 535
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'UtilitiesToolStripMenuItem
        '
        Me.UtilitiesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_Disqualify, Me.Menu_ReInstate, Me.ToolStripSeparator4, Me.Menu_Locking, Me.Menu_TitleEdit, Me.Menu_Defaults, Me.Menu_Backup})
        Me.UtilitiesToolStripMenuItem.Image = My.Resources.Resources.menu_toolbox1
        Me.UtilitiesToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.UtilitiesToolStripMenuItem.Name = "UtilitiesToolStripMenuItem"
        Me.UtilitiesToolStripMenuItem.Size = New System.Drawing.Size(72, 20)
        Me.UtilitiesToolStripMenuItem.Text = "Toolbox"
        '
        'Menu_Disqualify
        '
        Me.Menu_Disqualify.Image = CType(resources.GetObject("Menu_Disqualify.Image"), System.Drawing.Image)
        Me.Menu_Disqualify.Name = "Menu_Disqualify"
        Me.Menu_Disqualify.Size = New System.Drawing.Size(264, 22)
        Me.Menu_Disqualify.Text = "Disqualify this Pilot"
        '
        'Menu_ReInstate
        '
        Me.Menu_ReInstate.Image = CType(resources.GetObject("Menu_ReInstate.Image"), System.Drawing.Image)
        Me.Menu_ReInstate.Name = "Menu_ReInstate"
        Me.Menu_ReInstate.Size = New System.Drawing.Size(264, 22)
        Me.Menu_ReInstate.Text = "Restore this Pilot for scoring"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(261, 6)
        '
        'Menu_Locking
        '
        Me.Menu_Locking.Image = CType(resources.GetObject("Menu_Locking.Image"), System.Drawing.Image)
        Me.Menu_Locking.Name = "Menu_Locking"
        Me.Menu_Locking.Size = New System.Drawing.Size(264, 22)
        Me.Menu_Locking.Text = "Lock or Unlock Sequences"
        '
        'Menu_TitleEdit
        '
        Me.Menu_TitleEdit.Name = "Menu_TitleEdit"
        Me.Menu_TitleEdit.Size = New System.Drawing.Size(264, 22)
        Me.Menu_TitleEdit.Text = "Output title editing (set in code)"
        '
        'Menu_Defaults
        '
        Me.Menu_Defaults.Image = CType(resources.GetObject("Menu_Defaults.Image"), System.Drawing.Image)
        Me.Menu_Defaults.Name = "Menu_Defaults"
        Me.Menu_Defaults.Size = New System.Drawing.Size(264, 22)
        Me.Menu_Defaults.Text = "Settings and Defaults in this Contest File"
        '
        'Menu_Backup
        '
        Me.Menu_Backup.Image = CType(resources.GetObject("Menu_Backup.Image"), System.Drawing.Image)
        Me.Menu_Backup.Name = "Menu_Backup"
        Me.Menu_Backup.Size = New System.Drawing.Size(264, 22)
        Me.Menu_Backup.Text = "Store a Back-Up copy of this contest file"
        '
        'OutputToolStripMenuItem
        '
        Me.OutputToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_Preview, Me.Menu_Print, Me.Menu_PrintDialog, Me.ToolStripSeparator2, Me.Menu_Logo, Me.Menu_Margins, Me.ToolStripSeparator3, Me.Menu_Highlight})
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
        Me.Menu_Preview.Size = New System.Drawing.Size(243, 22)
        Me.Menu_Preview.Text = "Preview                               Ctrl + W"
        '
        'Menu_Print
        '
        Me.Menu_Print.Image = CType(resources.GetObject("Menu_Print.Image"), System.Drawing.Image)
        Me.Menu_Print.Name = "Menu_Print"
        Me.Menu_Print.Size = New System.Drawing.Size(243, 22)
        Me.Menu_Print.Text = "Print                                     Ctrl + P"
        '
        'Menu_PrintDialog
        '
        Me.Menu_PrintDialog.Image = CType(resources.GetObject("Menu_PrintDialog.Image"), System.Drawing.Image)
        Me.Menu_PrintDialog.Name = "Menu_PrintDialog"
        Me.Menu_PrintDialog.Size = New System.Drawing.Size(243, 22)
        Me.Menu_PrintDialog.Text = "Print dialog                           Ctrl + D"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(240, 6)
        '
        'Menu_Logo
        '
        Me.Menu_Logo.Image = CType(resources.GetObject("Menu_Logo.Image"), System.Drawing.Image)
        Me.Menu_Logo.Name = "Menu_Logo"
        Me.Menu_Logo.Size = New System.Drawing.Size(243, 22)
        Me.Menu_Logo.Text = "Logo control"
        '
        'Menu_Margins
        '
        Me.Menu_Margins.Image = CType(resources.GetObject("Menu_Margins.Image"), System.Drawing.Image)
        Me.Menu_Margins.Name = "Menu_Margins"
        Me.Menu_Margins.Size = New System.Drawing.Size(243, 22)
        Me.Menu_Margins.Text = "Print page size and margins"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(240, 6)
        '
        'Menu_Highlight
        '
        Me.Menu_Highlight.Name = "Menu_Highlight"
        Me.Menu_Highlight.Size = New System.Drawing.Size(243, 22)
        Me.Menu_Highlight.Text = "Print highlighter on - click to turn off"
        '
        'Menu_Info
        '
        Me.Menu_Info.Image = My.Resources.Resources.menu_help1
        Me.Menu_Info.Name = "Menu_Info"
        Me.Menu_Info.Size = New System.Drawing.Size(57, 20)
        Me.Menu_Info.Text = "Help"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Pbx_Lock)
        Me.Panel1.Controls.Add(Me.ComboSeq)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Lab_SeqStyle)
        Me.Panel1.Controls.Add(Me.HdrStrip_DisqualDetails)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Txt_DisQualFigNo)
        Me.Panel1.Controls.Add(Me.Lab_DisqualFigNo)
        Me.Panel1.Controls.Add(Me.Btn_ReInstate)
        Me.Panel1.Controls.Add(Me.Lab_DisqualReason)
        Me.Panel1.Controls.Add(Me.ComboPilotName)
        Me.Panel1.Controls.Add(Me.Lab_PilotStatus)
        Me.Panel1.Controls.Add(Me.Btn_Disqualify)
        Me.Panel1.Controls.Add(Me.Lab_ChrsLeft)
        Me.Panel1.Controls.Add(Me.Txt_DisqualReason)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Lab_ReInstate)
        Me.Panel1.Controls.Add(Me.Lab_Proceed)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Location = New System.Drawing.Point(347, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(416, 339)
        Me.Panel1.TabIndex = 536
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label3.Location = New System.Drawing.Point(365, 30)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(32, 12)
        Me.Label3.TabIndex = 576
        Me.Label3.Text = "Status"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Rad_Number)
        Me.Panel3.Controls.Add(Me.Rad_Level)
        Me.Panel3.Controls.Add(Me.Rad_Title)
        Me.Panel3.Location = New System.Drawing.Point(110, 23)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(171, 26)
        Me.Panel3.TabIndex = 572
        '
        'Rad_Number
        '
        Me.Rad_Number.AutoSize = True
        Me.Rad_Number.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rad_Number.ForeColor = System.Drawing.Color.DarkBlue
        Me.Rad_Number.Location = New System.Drawing.Point(4, 5)
        Me.Rad_Number.Name = "Rad_Number"
        Me.Rad_Number.Size = New System.Drawing.Size(56, 16)
        Me.Rad_Number.TabIndex = 589
        Me.Rad_Number.TabStop = True
        Me.Rad_Number.Text = "Number"
        Me.Rad_Number.UseVisualStyleBackColor = True
        '
        'Rad_Level
        '
        Me.Rad_Level.AutoSize = True
        Me.Rad_Level.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rad_Level.ForeColor = System.Drawing.Color.DarkBlue
        Me.Rad_Level.Location = New System.Drawing.Point(63, 5)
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
        Me.Rad_Title.Location = New System.Drawing.Point(112, 5)
        Me.Rad_Title.Name = "Rad_Title"
        Me.Rad_Title.Size = New System.Drawing.Size(40, 16)
        Me.Rad_Title.TabIndex = 568
        Me.Rad_Title.TabStop = True
        Me.Rad_Title.Text = "Title"
        Me.Rad_Title.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label4.Location = New System.Drawing.Point(75, 30)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(34, 12)
        Me.Label4.TabIndex = 571
        Me.Label4.Text = "Sort by"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HdrStrip_DisqualDetails
        '
        Me.HdrStrip_DisqualDetails.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HdrStrip_DisqualDetails.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HdrStrip_DisqualDetails.ForeColor = System.Drawing.Color.White
        Me.HdrStrip_DisqualDetails.Location = New System.Drawing.Point(0, 0)
        Me.HdrStrip_DisqualDetails.Name = "HdrStrip_DisqualDetails"
        Me.HdrStrip_DisqualDetails.Size = New System.Drawing.Size(416, 23)
        Me.HdrStrip_DisqualDetails.TabIndex = 546
        Me.HdrStrip_DisqualDetails.Text = "   Disqualification details:"
        Me.HdrStrip_DisqualDetails.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Btn_Output
        '
        Me.Btn_Output.ForeColor = System.Drawing.Color.DarkBlue
        Me.Btn_Output.Image = CType(resources.GetObject("Btn_Output.Image"), System.Drawing.Image)
        Me.Btn_Output.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_Output.Location = New System.Drawing.Point(122, 330)
        Me.Btn_Output.Name = "Btn_Output"
        Me.Btn_Output.Size = New System.Drawing.Size(91, 23)
        Me.Btn_Output.TabIndex = 580
        Me.Btn_Output.Text = "     Output ..."
        Me.Btn_Output.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_Output.UseVisualStyleBackColor = True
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
        Me.OutputPreview.Size = New System.Drawing.Size(180, 22)
        Me.OutputPreview.Text = "Preview          Ctrl + W"
        Me.OutputPreview.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OutputPrint
        '
        Me.OutputPrint.Image = My.Resources.Resources.btn_printer0
        Me.OutputPrint.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OutputPrint.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.OutputPrint.Name = "OutputPrint"
        Me.OutputPrint.Size = New System.Drawing.Size(180, 22)
        Me.OutputPrint.Text = "Print                Ctrl + P"
        '
        'Output_PrintDialog
        '
        Me.Output_PrintDialog.Image = CType(resources.GetObject("Output_PrintDialog.Image"), System.Drawing.Image)
        Me.Output_PrintDialog.Name = "Output_PrintDialog"
        Me.Output_PrintDialog.Size = New System.Drawing.Size(180, 22)
        Me.Output_PrintDialog.Text = "Print dialog      Ctrl + D"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Red
        Me.Panel2.Controls.Add(Me.Panel4)
        Me.Panel2.Location = New System.Drawing.Point(1, 26)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(780, 370)
        Me.Panel2.TabIndex = 539
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Panel4.Controls.Add(Me.Panel5)
        Me.Panel4.Controls.Add(Me.Btn_CloseForm)
        Me.Panel4.Controls.Add(Me.Btn_Output)
        Me.Panel4.Controls.Add(Me.Panel1)
        Me.Panel4.Location = New System.Drawing.Point(3, 3)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(774, 364)
        Me.Panel4.TabIndex = 539
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.SeaShell
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.Label16)
        Me.Panel5.Controls.Add(Me.Label12)
        Me.Panel5.Controls.Add(Me.Label13)
        Me.Panel5.Controls.Add(Me.Label5)
        Me.Panel5.Controls.Add(Me.Label1)
        Me.Panel5.Controls.Add(Me.Label14)
        Me.Panel5.Controls.Add(Me.Label8)
        Me.Panel5.Controls.Add(Me.Label11)
        Me.Panel5.Controls.Add(Me.Label9)
        Me.Panel5.Controls.Add(Me.Label15)
        Me.Panel5.Location = New System.Drawing.Point(13, 12)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(320, 308)
        Me.Panel5.TabIndex = 540
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.SeaShell
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label16.Location = New System.Drawing.Point(8, 8)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(255, 13)
        Me.Label16.TabIndex = 582
        Me.Label16.Text = "Disqualify or Restore a Pilot in a programme"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.SeaShell
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label12.Location = New System.Drawing.Point(9, 203)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(310, 28)
        Me.Label12.TabIndex = 583
        Me.Label12.Text = "●  Enter the reason given by the Chief Judge to disqualify the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    Pilot in this sequence."
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.SeaShell
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label13.Location = New System.Drawing.Point(15, 270)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(304, 30)
        Me.Label13.TabIndex = 583
        Me.Label13.Text = "●  Click the Restore button and confirm this is approved." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    Changed text will over-write previously stor" & _
        "ed information."
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.SeaShell
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label5.Location = New System.Drawing.Point(9, 25)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(310, 54)
        Me.Label5.TabIndex = 583
        Me.Label5.Text = resources.GetString("Label5.Text")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.SeaShell
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label1.Location = New System.Drawing.Point(9, 159)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(245, 13)
        Me.Label1.TabIndex = 583
        Me.Label1.Text = "●  Select the correct Sequence and then the Pilot."
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.SeaShell
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label14.Location = New System.Drawing.Point(8, 142)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(236, 13)
        Me.Label14.TabIndex = 582
        Me.Label14.Text = "To Disqualify a Pilot from the programme"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.SeaShell
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label8.Location = New System.Drawing.Point(9, 175)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(310, 29)
        Me.Label8.TabIndex = 583
        Me.Label8.Text = "●  Enter the disqualifying figure number, or zero if a figure was" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    not involved."
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.SeaShell
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label11.Location = New System.Drawing.Point(15, 254)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(245, 13)
        Me.Label11.TabIndex = 583
        Me.Label11.Text = "●  Select the correct Sequence and then the Pilot."
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.SeaShell
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label9.Location = New System.Drawing.Point(8, 236)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(258, 13)
        Me.Label9.TabIndex = 582
        Me.Label9.Text = "To Restore a Pilot's Marks in the programme"
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.SeaShell
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label15.Location = New System.Drawing.Point(8, 82)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(311, 54)
        Me.Label15.TabIndex = 583
        Me.Label15.Text = resources.GetString("Label15.Text")
        '
        'Btn_CloseForm
        '
        Me.Btn_CloseForm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn_CloseForm.Image = CType(resources.GetObject("Btn_CloseForm.Image"), System.Drawing.Image)
        Me.Btn_CloseForm.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_CloseForm.Location = New System.Drawing.Point(13, 330)
        Me.Btn_CloseForm.Name = "Btn_CloseForm"
        Me.Btn_CloseForm.Size = New System.Drawing.Size(102, 23)
        Me.Btn_CloseForm.TabIndex = 585
        Me.Btn_CloseForm.Text = "Close the Form"
        Me.Btn_CloseForm.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Btn_CloseForm.UseVisualStyleBackColor = True
        '
        'Frm_PilotDisqualify
        '
        Me.AcceptButton = Me.Btn_Disqualify
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(781, 396)
        Me.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.Panel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_PilotDisqualify"
        Me.Text = "   Disqualify or Restore a Pilot ..."
        CType(Me.Pbx_Lock, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.OutputList.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Txt_DisQualFigNo As System.Windows.Forms.TextBox
    Friend WithEvents Lab_DisqualFigNo As System.Windows.Forms.Label
    Friend WithEvents Lab_Proceed As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Btn_ReInstate As System.Windows.Forms.Button
    Friend WithEvents Lab_ReInstate As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Txt_DisqualReason As System.Windows.Forms.TextBox
    Friend WithEvents Lab_DisqualReason As System.Windows.Forms.Label
    Private WithEvents Btn_Disqualify As System.Windows.Forms.Button
    Friend WithEvents ComboSeq As System.Windows.Forms.ComboBox
    Friend WithEvents ComboPilotName As System.Windows.Forms.ComboBox
    Friend WithEvents Lab_ChrsLeft As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents SequenceLocking_ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Lab_PilotStatus As System.Windows.Forms.Label
    Friend WithEvents ToolStrip_Preview As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip_Print As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents ToolStripLogo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents UtilitiesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Disqualify As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_ReInstate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Menu_Locking As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Defaults As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Backup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OutputToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Preview As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Print As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Menu_Logo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Highlight As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Info As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip_Help As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Toolstrip_Highlight As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents Lab_SeqStyle As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents HdrStrip_DisqualDetails As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Rad_Level As System.Windows.Forms.RadioButton
    Friend WithEvents Rad_Title As System.Windows.Forms.RadioButton
    Public WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Menu_Margins As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Pbx_Lock As System.Windows.Forms.PictureBox
    Friend WithEvents Btn_Output As System.Windows.Forms.Button
    Friend WithEvents OutputList As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents OutputPreview As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OutputPrint As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Menu_PrintDialog As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Output_PrintDialog As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip_PrintDialog As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Timer_DropList As System.Windows.Forms.Timer
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Btn_CloseForm As System.Windows.Forms.Button
    Friend WithEvents Rad_Number As System.Windows.Forms.RadioButton
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Menu_TitleEdit As System.Windows.Forms.ToolStripMenuItem
End Class
