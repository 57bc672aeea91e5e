Partial Class Frm_PilotMarkSheet
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_PilotMarkSheet))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PicBx_Keyboard = New System.Windows.Forms.PictureBox()
        Me.Btn_SaveAndClose = New System.Windows.Forms.Button()
        Me.Pbx_Lock = New System.Windows.Forms.PictureBox()
        Me.Pan_Copies = New System.Windows.Forms.Panel()
        Me.Btn_CopiesClose = New System.Windows.Forms.Button()
        Me.NUD_Copies = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Pbx_Close = New System.Windows.Forms.PictureBox()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Ctx_Preview = New System.Windows.Forms.ToolStripMenuItem()
        Me.Ctx_Print = New System.Windows.Forms.ToolStripMenuItem()
        Me.Ctx_PrintDialog = New System.Windows.Forms.ToolStripMenuItem()
        Me.Ctx_PrintPageSizeAndMargins = New System.Windows.Forms.ToolStripMenuItem()
        Me.Ctx_BatchPrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Ctx_ZeroPens = New System.Windows.Forms.ToolStripMenuItem()
        Me.Ctx_NextPilotToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.Ctx__Flags = New System.Windows.Forms.ToolStripMenuItem()
        Me.Ctx_Photo = New System.Windows.Forms.ToolStripMenuItem()
        Me.Ctx_Highlight = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.Ctx_Clear = New System.Windows.Forms.ToolStripMenuItem()
        Me.Ctx_DisqualifyPilot = New System.Windows.Forms.ToolStripMenuItem()
        Me.Ctx_SwapJudges = New System.Windows.Forms.ToolStripMenuItem()
        Me.Ctx_SwapPilots = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.Ctx_MarksEntryReadBack = New System.Windows.Forms.ToolStripMenuItem()
        Me.Ctx_MarksReviewReadBack = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Ctx_Logo = New System.Windows.Forms.ToolStripMenuItem()
        Me.Ctx_SequenceLocking = New System.Windows.Forms.ToolStripMenuItem()
        Me.Ctx_Instructions = New System.Windows.Forms.ToolStripMenuItem()
        Me.Ctx_KeyboardOperation = New System.Windows.Forms.ToolStripMenuItem()
        Me.Ctx_ContestSettings = New System.Windows.Forms.ToolStripMenuItem()
        Me.Ctx_ScoreAdjustment = New System.Windows.Forms.ToolStripMenuItem()
        Me.Ctx_Save = New System.Windows.Forms.ToolStripMenuItem()
        Me.Output_Preview = New System.Windows.Forms.ToolStripMenuItem()
        Me.Output_Print = New System.Windows.Forms.ToolStripMenuItem()
        Me.Output_Textfile = New System.Windows.Forms.ToolStripMenuItem()
        Me.OutputList = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Output_Copies = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.Output_PrintDialog = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.Output_NoPens = New System.Windows.Forms.ToolStripMenuItem()
        Me.Pnl_DisFig = New System.Windows.Forms.Panel()
        Me.Pnl_DisQual = New System.Windows.Forms.Panel()
        Me.Lab_HZonly = New System.Windows.Forms.Label()
        Me.Lab_FigInfo = New System.Windows.Forms.Label()
        Me.Lab_Seq = New System.Windows.Forms.Label()
        Me.Timer_MarkAssess = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.UtilitiesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_NextPilot = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_ZeroPens = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_Clear = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Disqual = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_SwapJudges = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_SwapPilots = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_MarksEntryReadBack = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_MarksReviewReadBack = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_Locking = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_HeldScoreSheetList = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Defaults = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Keyboard = New System.Windows.Forms.ToolStripMenuItem()
        Me.OutputToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Preview = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Print = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_PrintDialog = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_Batch = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_ASCII = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Logo = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Margins = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_Flags = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Photo = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Highlight = New System.Windows.Forms.ToolStripMenuItem()
        Me.ValidityToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Info = New System.Windows.Forms.ToolStripMenuItem()
        Me.Btn_Output = New System.Windows.Forms.Button()
        Me.Pan_Marks = New System.Windows.Forms.Panel()
        Me.Panel_Scoresheet = New System.Windows.Forms.Panel()
        Me.Btn_SetValidity = New System.Windows.Forms.Button()
        Me.Lab_Validity = New System.Windows.Forms.Label()
        Me.Lab_FigNoRight = New System.Windows.Forms.Label()
        Me.Lab_FUversion = New System.Windows.Forms.Label()
        Me.Lab_FUexpl = New System.Windows.Forms.Label()
        Me.HdrStrip_PilotDetails = New System.Windows.Forms.Label()
        Me.Lab_9pt = New System.Windows.Forms.Label()
        Me.Panel_Pens = New System.Windows.Forms.Panel()
        Me.Lab_ZeroPens = New System.Windows.Forms.Label()
        Me.HdrStrip_Pens = New System.Windows.Forms.Label()
        Me.Btn_NextPilot = New System.Windows.Forms.Button()
        Me.Timer_DropList = New System.Windows.Forms.Timer(Me.components)
        CType(Me.PicBx_Keyboard, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pbx_Lock, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pan_Copies.SuspendLayout()
        CType(Me.NUD_Copies, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pbx_Close, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.OutputList.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.Pan_Marks.SuspendLayout()
        Me.Panel_Scoresheet.SuspendLayout()
        Me.Panel_Pens.SuspendLayout()
        Me.SuspendLayout()
        '
        'PicBx_Keyboard
        '
        Me.PicBx_Keyboard.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PicBx_Keyboard.BackgroundImage = CType(resources.GetObject("PicBx_Keyboard.BackgroundImage"), System.Drawing.Image)
        Me.PicBx_Keyboard.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PicBx_Keyboard.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicBx_Keyboard.InitialImage = Nothing
        Me.PicBx_Keyboard.Location = New System.Drawing.Point(335, 5)
        Me.PicBx_Keyboard.Name = "PicBx_Keyboard"
        Me.PicBx_Keyboard.Size = New System.Drawing.Size(27, 14)
        Me.PicBx_Keyboard.TabIndex = 530
        Me.PicBx_Keyboard.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PicBx_Keyboard, "Display the keyboard marks entry system")
        '
        'Btn_SaveAndClose
        '
        Me.Btn_SaveAndClose.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_SaveAndClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_SaveAndClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_SaveAndClose.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn_SaveAndClose.Image = CType(resources.GetObject("Btn_SaveAndClose.Image"), System.Drawing.Image)
        Me.Btn_SaveAndClose.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_SaveAndClose.Location = New System.Drawing.Point(7, 296)
        Me.Btn_SaveAndClose.Name = "Btn_SaveAndClose"
        Me.Btn_SaveAndClose.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Btn_SaveAndClose.Size = New System.Drawing.Size(104, 23)
        Me.Btn_SaveAndClose.TabIndex = 503
        Me.Btn_SaveAndClose.Text = "Close the Form"
        Me.Btn_SaveAndClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Btn_SaveAndClose, "Save the above data and stay in this form")
        Me.Btn_SaveAndClose.UseVisualStyleBackColor = True
        '
        'Pbx_Lock
        '
        Me.Pbx_Lock.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Pbx_Lock.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Pbx_Lock.Location = New System.Drawing.Point(10, 54)
        Me.Pbx_Lock.Name = "Pbx_Lock"
        Me.Pbx_Lock.Size = New System.Drawing.Size(23, 23)
        Me.Pbx_Lock.TabIndex = 575
        Me.Pbx_Lock.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Pbx_Lock, "Change sequence" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Lock/Unlock state")
        '
        'Pan_Copies
        '
        Me.Pan_Copies.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Pan_Copies.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pan_Copies.Controls.Add(Me.Btn_CopiesClose)
        Me.Pan_Copies.Controls.Add(Me.NUD_Copies)
        Me.Pan_Copies.Controls.Add(Me.Label1)
        Me.Pan_Copies.Location = New System.Drawing.Point(64, 34)
        Me.Pan_Copies.Name = "Pan_Copies"
        Me.Pan_Copies.Size = New System.Drawing.Size(194, 27)
        Me.Pan_Copies.TabIndex = 576
        Me.ToolTip1.SetToolTip(Me.Pan_Copies, "You can set the number of Print copies here by" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "alteri" &
        "ng the number and closing this little form")
        '
        'Btn_CopiesClose
        '
        Me.Btn_CopiesClose.Location = New System.Drawing.Point(146, 1)
        Me.Btn_CopiesClose.Name = "Btn_CopiesClose"
        Me.Btn_CopiesClose.Size = New System.Drawing.Size(44, 23)
        Me.Btn_CopiesClose.TabIndex = 2
        Me.Btn_CopiesClose.Text = "Save"
        Me.Btn_CopiesClose.UseVisualStyleBackColor = True
        '
        'NUD_Copies
        '
        Me.NUD_Copies.Location = New System.Drawing.Point(101, 3)
        Me.NUD_Copies.Maximum = New Decimal(New Integer() {25, 0, 0, 0})
        Me.NUD_Copies.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUD_Copies.Name = "NUD_Copies"
        Me.NUD_Copies.Size = New System.Drawing.Size(39, 20)
        Me.NUD_Copies.TabIndex = 1
        Me.NUD_Copies.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUD_Copies.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(4, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(94, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Number of Copies:"
        '
        'Pbx_Close
        '
        Me.Pbx_Close.Image = CType(resources.GetObject("Pbx_Close.Image"), System.Drawing.Image)
        Me.Pbx_Close.Location = New System.Drawing.Point(178, 3)
        Me.Pbx_Close.Name = "Pbx_Close"
        Me.Pbx_Close.Size = New System.Drawing.Size(13, 13)
        Me.Pbx_Close.TabIndex = 577
        Me.Pbx_Close.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Pbx_Close, "Close")
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.BackColor = System.Drawing.Color.Honeydew
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Ctx_Preview, Me.Ctx_Print, Me.Ctx_PrintDialog, Me.Ctx_PrintPageSizeAndMargins, Me.Ctx_BatchPrintToolStripMenuItem, Me.Ctx_ZeroPens, Me.Ctx_NextPilotToolStripMenuItem, Me.ToolStripSeparator6, Me.Ctx__Flags, Me.Ctx_Photo, Me.Ctx_Highlight, Me.ToolStripSeparator15, Me.Ctx_Clear, Me.Ctx_DisqualifyPilot, Me.Ctx_SwapJudges, Me.Ctx_SwapPilots, Me.ToolStripSeparator16, Me.Ctx_MarksEntryReadBack, Me.Ctx_MarksReviewReadBack, Me.ToolStripSeparator1, Me.Ctx_Logo, Me.Ctx_SequenceLocking, Me.Ctx_Instructions, Me.Ctx_KeyboardOperation, Me.Ctx_ContestSettings, Me.Ctx_ScoreAdjustment, Me.Ctx_Save})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.ShowImageMargin = False
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(301, 534)
        '
        'Ctx_Preview
        '
        Me.Ctx_Preview.Name = "Ctx_Preview"
        Me.Ctx_Preview.Size = New System.Drawing.Size(300, 22)
        Me.Ctx_Preview.Text = "Save and Preview this check-sheet        Ctrl + W"
        '
        'Ctx_Print
        '
        Me.Ctx_Print.Name = "Ctx_Print"
        Me.Ctx_Print.Size = New System.Drawing.Size(300, 22)
        Me.Ctx_Print.Text = "Save and Print this check-sheet              Ctrl + P"
        '
        'Ctx_PrintDialog
        '
        Me.Ctx_PrintDialog.Name = "Ctx_PrintDialog"
        Me.Ctx_PrintDialog.Size = New System.Drawing.Size(300, 22)
        Me.Ctx_PrintDialog.Text = "Save and open Print dialog                      Ctrl + D"
        '
        'Ctx_PrintPageSizeAndMargins
        '
        Me.Ctx_PrintPageSizeAndMargins.Name = "Ctx_PrintPageSizeAndMargins"
        Me.Ctx_PrintPageSizeAndMargins.Size = New System.Drawing.Size(300, 22)
        Me.Ctx_PrintPageSizeAndMargins.Text = "Print page size and margins"
        '
        'Ctx_BatchPrintToolStripMenuItem
        '
        Me.Ctx_BatchPrintToolStripMenuItem.Name = "Ctx_BatchPrintToolStripMenuItem"
        Me.Ctx_BatchPrintToolStripMenuItem.Size = New System.Drawing.Size(300, 22)
        Me.Ctx_BatchPrintToolStripMenuItem.Text = "Batch-print several Check-Sheets"
        '
        'Ctx_ZeroPens
        '
        Me.Ctx_ZeroPens.Name = "Ctx_ZeroPens"
        Me.Ctx_ZeroPens.Size = New System.Drawing.Size(300, 22)
        Me.Ctx_ZeroPens.Text = "Put zero penalties in blank slots               Ctrl + Space"
        '
        'Ctx_NextPilotToolStripMenuItem
        '
        Me.Ctx_NextPilotToolStripMenuItem.Name = "Ctx_NextPilotToolStripMenuItem"
        Me.Ctx_NextPilotToolStripMenuItem.Size = New System.Drawing.Size(300, 22)
        Me.Ctx_NextPilotToolStripMenuItem.Text = "Save and select the Next Pilot to mark    Ctrl + N"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(297, 6)
        '
        'Ctx__Flags
        '
        Me.Ctx__Flags.Name = "Ctx__Flags"
        Me.Ctx__Flags.Size = New System.Drawing.Size(300, 22)
        Me.Ctx__Flags.Text = "Team flags on - click to turn off"
        '
        'Ctx_Photo
        '
        Me.Ctx_Photo.Name = "Ctx_Photo"
        Me.Ctx_Photo.Size = New System.Drawing.Size(300, 22)
        Me.Ctx_Photo.Text = "Pilot photos ON - click to turn ON"
        '
        'Ctx_Highlight
        '
        Me.Ctx_Highlight.Name = "Ctx_Highlight"
        Me.Ctx_Highlight.Size = New System.Drawing.Size(300, 22)
        Me.Ctx_Highlight.Text = "Print highlighter on - click to turn off"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(297, 6)
        '
        'Ctx_Clear
        '
        Me.Ctx_Clear.Name = "Ctx_Clear"
        Me.Ctx_Clear.Size = New System.Drawing.Size(300, 22)
        Me.Ctx_Clear.Text = "Clear all marks from this sheet"
        '
        'Ctx_DisqualifyPilot
        '
        Me.Ctx_DisqualifyPilot.Name = "Ctx_DisqualifyPilot"
        Me.Ctx_DisqualifyPilot.Size = New System.Drawing.Size(300, 22)
        Me.Ctx_DisqualifyPilot.Text = "Disqualify or Restore this Pilot"
        '
        'Ctx_SwapJudges
        '
        Me.Ctx_SwapJudges.Name = "Ctx_SwapJudges"
        Me.Ctx_SwapJudges.Size = New System.Drawing.Size(300, 22)
        Me.Ctx_SwapJudges.Text = "Swap marks between two Judges"
        '
        'Ctx_SwapPilots
        '
        Me.Ctx_SwapPilots.Name = "Ctx_SwapPilots"
        Me.Ctx_SwapPilots.Size = New System.Drawing.Size(300, 22)
        Me.Ctx_SwapPilots.Text = "Swap all marks with another Pilot"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(297, 6)
        '
        'Ctx_MarksEntryReadBack
        '
        Me.Ctx_MarksEntryReadBack.Name = "Ctx_MarksEntryReadBack"
        Me.Ctx_MarksEntryReadBack.Size = New System.Drawing.Size(300, 22)
        Me.Ctx_MarksEntryReadBack.Text = "Marks entry read-back on - click to turn off"
        '
        'Ctx_MarksReviewReadBack
        '
        Me.Ctx_MarksReviewReadBack.Name = "Ctx_MarksReviewReadBack"
        Me.Ctx_MarksReviewReadBack.Size = New System.Drawing.Size(300, 22)
        Me.Ctx_MarksReviewReadBack.Text = "Marks read-back on - click to turn off"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(297, 6)
        '
        'Ctx_Logo
        '
        Me.Ctx_Logo.Name = "Ctx_Logo"
        Me.Ctx_Logo.Size = New System.Drawing.Size(300, 22)
        Me.Ctx_Logo.Text = "Logo control"
        '
        'Ctx_SequenceLocking
        '
        Me.Ctx_SequenceLocking.Name = "Ctx_SequenceLocking"
        Me.Ctx_SequenceLocking.Size = New System.Drawing.Size(300, 22)
        Me.Ctx_SequenceLocking.Text = "Lock or Unlock Sequences"
        '
        'Ctx_Instructions
        '
        Me.Ctx_Instructions.Name = "Ctx_Instructions"
        Me.Ctx_Instructions.Size = New System.Drawing.Size(300, 22)
        Me.Ctx_Instructions.Text = "Instructions for this form"
        '
        'Ctx_KeyboardOperation
        '
        Me.Ctx_KeyboardOperation.Name = "Ctx_KeyboardOperation"
        Me.Ctx_KeyboardOperation.Size = New System.Drawing.Size(300, 22)
        Me.Ctx_KeyboardOperation.Text = "Display the keyboard system"
        '
        'Ctx_ContestSettings
        '
        Me.Ctx_ContestSettings.Name = "Ctx_ContestSettings"
        Me.Ctx_ContestSettings.Size = New System.Drawing.Size(300, 22)
        Me.Ctx_ContestSettings.Text = "Contest settings and defaults"
        '
        'Ctx_ScoreAdjustment
        '
        Me.Ctx_ScoreAdjustment.BackColor = System.Drawing.Color.MistyRose
        Me.Ctx_ScoreAdjustment.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ctx_ScoreAdjustment.Name = "Ctx_ScoreAdjustment"
        Me.Ctx_ScoreAdjustment.Size = New System.Drawing.Size(300, 22)
        Me.Ctx_ScoreAdjustment.Text = "Non-CIVA Score Adjustment"
        '
        'Ctx_Save
        '
        Me.Ctx_Save.Name = "Ctx_Save"
        Me.Ctx_Save.Size = New System.Drawing.Size(300, 22)
        Me.Ctx_Save.Text = "Save"
        '
        'Output_Preview
        '
        Me.Output_Preview.Image = CType(resources.GetObject("Output_Preview.Image"), System.Drawing.Image)
        Me.Output_Preview.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Output_Preview.Name = "Output_Preview"
        Me.Output_Preview.Size = New System.Drawing.Size(180, 22)
        Me.Output_Preview.Text = "Preview          Ctrl + W"
        Me.Output_Preview.ToolTipText = ("Save and then Preview the Pilots Raw Marks Check-Sheet" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Ctrl + W will al" &
        "so do this from the keyboard")
        '
        'Output_Print
        '
        Me.Output_Print.Image = My.Resources.Resources.btn_printer0
        Me.Output_Print.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Output_Print.Name = "Output_Print"
        Me.Output_Print.Size = New System.Drawing.Size(180, 22)
        Me.Output_Print.Text = "Print                Ctrl + P"
        Me.Output_Print.ToolTipText = ("Save and then Print the Pilots Raw Marks Check-Sheet" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Ctrl + P will a" &
        "lso do this from the keyboard")
        '
        'Output_Textfile
        '
        Me.Output_Textfile.ForeColor = System.Drawing.Color.DarkMagenta
        Me.Output_Textfile.Image = CType(resources.GetObject("Output_Textfile.Image"), System.Drawing.Image)
        Me.Output_Textfile.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Output_Textfile.Name = "Output_Textfile"
        Me.Output_Textfile.Size = New System.Drawing.Size(180, 22)
        Me.Output_Textfile.Text = "ASCII Textfile"
        Me.Output_Textfile.ToolTipText = ("Save and then make a textfile of the Pilots Raw Marks Check-Sheet" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "H" &
        "old the Ctrl key down FIRST to display the file in Notepad")
        '
        'OutputList
        '
        Me.OutputList.AutoSize = False
        Me.OutputList.BackColor = System.Drawing.Color.Honeydew
        Me.OutputList.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OutputList.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Output_Preview, Me.Output_Print, Me.Output_Copies, Me.ToolStripSeparator7, Me.Output_PrintDialog, Me.Output_Textfile, Me.ToolStripSeparator8, Me.Output_NoPens})
        Me.OutputList.Name = "CtxMenuOutput"
        Me.OutputList.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.OutputList.Size = New System.Drawing.Size(155, 148)
        '
        'Output_Copies
        '
        Me.Output_Copies.Image = CType(resources.GetObject("Output_Copies.Image"), System.Drawing.Image)
        Me.Output_Copies.Name = "Output_Copies"
        Me.Output_Copies.Size = New System.Drawing.Size(180, 22)
        Me.Output_Copies.Text = "Copies:"
        Me.Output_Copies.ToolTipText = ("The number of Pilots Score Sheet" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "copies to Print can be from 1 to 2" &
        "5")
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(151, 6)
        '
        'Output_PrintDialog
        '
        Me.Output_PrintDialog.Image = CType(resources.GetObject("Output_PrintDialog.Image"), System.Drawing.Image)
        Me.Output_PrintDialog.Name = "Output_PrintDialog"
        Me.Output_PrintDialog.Size = New System.Drawing.Size(180, 22)
        Me.Output_PrintDialog.Text = "Print dialog      Ctrl + D"
        Me.Output_PrintDialog.ToolTipText = ("Open the Microsoft Print Dialog" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "form to redirect the print str" &
        "eam")
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(151, 6)
        '
        'Output_NoPens
        '
        Me.Output_NoPens.ForeColor = System.Drawing.Color.DarkBlue
        Me.Output_NoPens.Image = CType(resources.GetObject("Output_NoPens.Image"), System.Drawing.Image)
        Me.Output_NoPens.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Output_NoPens.Name = "Output_NoPens"
        Me.Output_NoPens.Size = New System.Drawing.Size(180, 22)
        Me.Output_NoPens.Text = "Zero the Penalties"
        Me.Output_NoPens.ToolTipText = ("Zero the Penalty slots in this form" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Ctrl + Spacebar will also do th" &
        "is from the keyboard")
        '
        'Pnl_DisFig
        '
        Me.Pnl_DisFig.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Pnl_DisFig.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Pnl_DisFig.Location = New System.Drawing.Point(64, 133)
        Me.Pnl_DisFig.Name = "Pnl_DisFig"
        Me.Pnl_DisFig.Size = New System.Drawing.Size(100, 6)
        Me.Pnl_DisFig.TabIndex = 517
        '
        'Pnl_DisQual
        '
        Me.Pnl_DisQual.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Pnl_DisQual.BackgroundImage = CType(resources.GetObject("Pnl_DisQual.BackgroundImage"), System.Drawing.Image)
        Me.Pnl_DisQual.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Pnl_DisQual.Location = New System.Drawing.Point(311, 45)
        Me.Pnl_DisQual.Name = "Pnl_DisQual"
        Me.Pnl_DisQual.Size = New System.Drawing.Size(16, 115)
        Me.Pnl_DisQual.TabIndex = 516
        '
        'Lab_HZonly
        '
        Me.Lab_HZonly.AutoSize = True
        Me.Lab_HZonly.BackColor = System.Drawing.Color.Transparent
        Me.Lab_HZonly.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_HZonly.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_HZonly.Location = New System.Drawing.Point(255, 151)
        Me.Lab_HZonly.Name = "Lab_HZonly"
        Me.Lab_HZonly.Size = New System.Drawing.Size(44, 9)
        Me.Lab_HZonly.TabIndex = 514
        Me.Lab_HZonly.Text = "CHZ's only"
        '
        'Lab_FigInfo
        '
        Me.Lab_FigInfo.AutoSize = True
        Me.Lab_FigInfo.BackColor = System.Drawing.Color.Transparent
        Me.Lab_FigInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_FigInfo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_FigInfo.Location = New System.Drawing.Point(13, 100)
        Me.Lab_FigInfo.Name = "Lab_FigInfo"
        Me.Lab_FigInfo.Size = New System.Drawing.Size(50, 12)
        Me.Lab_FigInfo.TabIndex = 508
        Me.Lab_FigInfo.Text = "Fig Code K"
        '
        'Lab_Seq
        '
        Me.Lab_Seq.AutoSize = True
        Me.Lab_Seq.BackColor = System.Drawing.Color.Transparent
        Me.Lab_Seq.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lab_Seq.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_Seq.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_Seq.Location = New System.Drawing.Point(6, 33)
        Me.Lab_Seq.Name = "Lab_Seq"
        Me.Lab_Seq.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lab_Seq.Size = New System.Drawing.Size(199, 13)
        Me.Lab_Seq.TabIndex = 513
        Me.Lab_Seq.Text = "Sequence title including level and K type"
        '
        'Timer_MarkAssess
        '
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.MenuStrip1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UtilitiesToolStripMenuItem, Me.OutputToolStripMenuItem, Me.ValidityToolStripMenuItem, Me.Menu_Info})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(385, 28)
        Me.MenuStrip1.TabIndex = 536
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'UtilitiesToolStripMenuItem
        '
        Me.UtilitiesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_NextPilot, Me.Menu_ZeroPens, Me.ToolStripSeparator10, Me.Menu_Clear, Me.Menu_Disqual, Me.ToolStripSeparator5, Me.Menu_SwapJudges, Me.Menu_SwapPilots, Me.ToolStripSeparator17, Me.Menu_MarksEntryReadBack, Me.Menu_MarksReviewReadBack, Me.ToolStripSeparator9, Me.Menu_Locking, Me.Menu_HeldScoreSheetList, Me.Menu_Defaults, Me.Menu_Keyboard})
        Me.UtilitiesToolStripMenuItem.Image = My.Resources.Resources.menu_toolbox1
        Me.UtilitiesToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.UtilitiesToolStripMenuItem.Name = "UtilitiesToolStripMenuItem"
        Me.UtilitiesToolStripMenuItem.Size = New System.Drawing.Size(72, 24)
        Me.UtilitiesToolStripMenuItem.Text = "Toolbox"
        '
        'Menu_NextPilot
        '
        Me.Menu_NextPilot.Image = CType(resources.GetObject("Menu_NextPilot.Image"), System.Drawing.Image)
        Me.Menu_NextPilot.Name = "Menu_NextPilot"
        Me.Menu_NextPilot.Size = New System.Drawing.Size(336, 22)
        Me.Menu_NextPilot.Text = "Select the next pilot to mark                   Ctrl + N"
        '
        'Menu_ZeroPens
        '
        Me.Menu_ZeroPens.Image = CType(resources.GetObject("Menu_ZeroPens.Image"), System.Drawing.Image)
        Me.Menu_ZeroPens.Name = "Menu_ZeroPens"
        Me.Menu_ZeroPens.Size = New System.Drawing.Size(336, 22)
        Me.Menu_ZeroPens.Text = "Put zero penalties in empty slots             Ctrl + Spacebar"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(333, 6)
        '
        'Menu_Clear
        '
        Me.Menu_Clear.Image = CType(resources.GetObject("Menu_Clear.Image"), System.Drawing.Image)
        Me.Menu_Clear.Name = "Menu_Clear"
        Me.Menu_Clear.Size = New System.Drawing.Size(336, 22)
        Me.Menu_Clear.Text = "Delete all marks and penalties from this Pilots sheet"
        '
        'Menu_Disqual
        '
        Me.Menu_Disqual.Image = CType(resources.GetObject("Menu_Disqual.Image"), System.Drawing.Image)
        Me.Menu_Disqual.Name = "Menu_Disqual"
        Me.Menu_Disqual.Size = New System.Drawing.Size(336, 22)
        Me.Menu_Disqual.Text = "Disqualify a Pilot, or Restore a Disqualified Pilot"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(333, 6)
        '
        'Menu_SwapJudges
        '
        Me.Menu_SwapJudges.Image = CType(resources.GetObject("Menu_SwapJudges.Image"), System.Drawing.Image)
        Me.Menu_SwapJudges.Name = "Menu_SwapJudges"
        Me.Menu_SwapJudges.Size = New System.Drawing.Size(336, 22)
        Me.Menu_SwapJudges.Text = "Swap all the marks: between two Judges"
        '
        'Menu_SwapPilots
        '
        Me.Menu_SwapPilots.Image = CType(resources.GetObject("Menu_SwapPilots.Image"), System.Drawing.Image)
        Me.Menu_SwapPilots.Name = "Menu_SwapPilots"
        Me.Menu_SwapPilots.Size = New System.Drawing.Size(336, 22)
        Me.Menu_SwapPilots.Text = "   . . . . . . . . . . . . .    between two Pilots"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(333, 6)
        '
        'Menu_MarksEntryReadBack
        '
        Me.Menu_MarksEntryReadBack.Name = "Menu_MarksEntryReadBack"
        Me.Menu_MarksEntryReadBack.Size = New System.Drawing.Size(336, 22)
        Me.Menu_MarksEntryReadBack.Text = "Marks entry read-back is On - click to turn Off"
        '
        'Menu_MarksReviewReadBack
        '
        Me.Menu_MarksReviewReadBack.Name = "Menu_MarksReviewReadBack"
        Me.Menu_MarksReviewReadBack.Size = New System.Drawing.Size(336, 22)
        Me.Menu_MarksReviewReadBack.Text = "Marks review read-back is On - click to turn Off"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(333, 6)
        '
        'Menu_Locking
        '
        Me.Menu_Locking.Image = CType(resources.GetObject("Menu_Locking.Image"), System.Drawing.Image)
        Me.Menu_Locking.Name = "Menu_Locking"
        Me.Menu_Locking.Size = New System.Drawing.Size(336, 22)
        Me.Menu_Locking.Text = "Lock or Unlock Sequences"
        Me.Menu_Locking.ToolTipText = "Lock or Unlock Sequences"
        '
        'Menu_HeldScoreSheetList
        '
        Me.Menu_HeldScoreSheetList.Image = CType(resources.GetObject("Menu_HeldScoreSheetList.Image"), System.Drawing.Image)
        Me.Menu_HeldScoreSheetList.Name = "Menu_HeldScoreSheetList"
        Me.Menu_HeldScoreSheetList.Size = New System.Drawing.Size(336, 22)
        Me.Menu_HeldScoreSheetList.Text = "Score Sheets ♦ not Approved by the Chief Judge"
        Me.Menu_HeldScoreSheetList.ToolTipText = ("Show a list of Pilots whose Score Sheet" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "has not been Approved by th" &
        "e Chief Judge")
        '
        'Menu_Defaults
        '
        Me.Menu_Defaults.Image = CType(resources.GetObject("Menu_Defaults.Image"), System.Drawing.Image)
        Me.Menu_Defaults.Name = "Menu_Defaults"
        Me.Menu_Defaults.Size = New System.Drawing.Size(336, 22)
        Me.Menu_Defaults.Text = "Settings and Defaults in this Contest File"
        '
        'Menu_Keyboard
        '
        Me.Menu_Keyboard.Image = CType(resources.GetObject("Menu_Keyboard.Image"), System.Drawing.Image)
        Me.Menu_Keyboard.Name = "Menu_Keyboard"
        Me.Menu_Keyboard.Size = New System.Drawing.Size(336, 22)
        Me.Menu_Keyboard.Text = "Change the marks entry Keyboard settings"
        '
        'OutputToolStripMenuItem
        '
        Me.OutputToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_Preview, Me.Menu_Print, Me.Menu_PrintDialog, Me.ToolStripSeparator12, Me.Menu_Batch, Me.Menu_ASCII, Me.Menu_Logo, Me.Menu_Margins, Me.ToolStripSeparator11, Me.Menu_Flags, Me.Menu_Photo, Me.Menu_Highlight})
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
        Me.Menu_Preview.Size = New System.Drawing.Size(258, 22)
        Me.Menu_Preview.Text = "Preview this check-sheet         Ctrl + W"
        '
        'Menu_Print
        '
        Me.Menu_Print.Image = CType(resources.GetObject("Menu_Print.Image"), System.Drawing.Image)
        Me.Menu_Print.Name = "Menu_Print"
        Me.Menu_Print.Size = New System.Drawing.Size(258, 22)
        Me.Menu_Print.Text = "Print this check-sheet               Ctrl + P"
        '
        'Menu_PrintDialog
        '
        Me.Menu_PrintDialog.Image = CType(resources.GetObject("Menu_PrintDialog.Image"), System.Drawing.Image)
        Me.Menu_PrintDialog.Name = "Menu_PrintDialog"
        Me.Menu_PrintDialog.Size = New System.Drawing.Size(258, 22)
        Me.Menu_PrintDialog.Text = "Open the Print dialog                Ctrl + D"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(255, 6)
        '
        'Menu_Batch
        '
        Me.Menu_Batch.Image = CType(resources.GetObject("Menu_Batch.Image"), System.Drawing.Image)
        Me.Menu_Batch.Name = "Menu_Batch"
        Me.Menu_Batch.Size = New System.Drawing.Size(258, 22)
        Me.Menu_Batch.Text = "Batch print several check-sheets"
        '
        'Menu_ASCII
        '
        Me.Menu_ASCII.Image = CType(resources.GetObject("Menu_ASCII.Image"), System.Drawing.Image)
        Me.Menu_ASCII.Name = "Menu_ASCII"
        Me.Menu_ASCII.Size = New System.Drawing.Size(258, 22)
        Me.Menu_ASCII.Text = "Make a textfile of this check-sheet"
        '
        'Menu_Logo
        '
        Me.Menu_Logo.Image = CType(resources.GetObject("Menu_Logo.Image"), System.Drawing.Image)
        Me.Menu_Logo.Name = "Menu_Logo"
        Me.Menu_Logo.Size = New System.Drawing.Size(258, 22)
        Me.Menu_Logo.Text = "Logo control"
        '
        'Menu_Margins
        '
        Me.Menu_Margins.Image = CType(resources.GetObject("Menu_Margins.Image"), System.Drawing.Image)
        Me.Menu_Margins.Name = "Menu_Margins"
        Me.Menu_Margins.Size = New System.Drawing.Size(258, 22)
        Me.Menu_Margins.Text = "Print page size and margins"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(255, 6)
        '
        'Menu_Flags
        '
        Me.Menu_Flags.Name = "Menu_Flags"
        Me.Menu_Flags.Size = New System.Drawing.Size(258, 22)
        Me.Menu_Flags.Text = "National flags on - click to turn off"
        '
        'Menu_Photo
        '
        Me.Menu_Photo.Name = "Menu_Photo"
        Me.Menu_Photo.Size = New System.Drawing.Size(258, 22)
        Me.Menu_Photo.Text = "Pilot photos on - click to turn off"
        '
        'Menu_Highlight
        '
        Me.Menu_Highlight.Name = "Menu_Highlight"
        Me.Menu_Highlight.Size = New System.Drawing.Size(258, 22)
        Me.Menu_Highlight.Text = "Print highlighter on - click to turn off"
        '
        'ValidityToolStripMenuItem
        '
        Me.ValidityToolStripMenuItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ValidityToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ValidityToolStripMenuItem.Image = CType(resources.GetObject("ValidityToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ValidityToolStripMenuItem.Name = "ValidityToolStripMenuItem"
        Me.ValidityToolStripMenuItem.Size = New System.Drawing.Size(77, 24)
        Me.ValidityToolStripMenuItem.Text = "Approval"
        Me.ValidityToolStripMenuItem.ToolTipText = "Set the Status of this ScoreSheet"
        '
        'Menu_Info
        '
        Me.Menu_Info.Image = My.Resources.Resources.menu_help1
        Me.Menu_Info.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Menu_Info.Name = "Menu_Info"
        Me.Menu_Info.Size = New System.Drawing.Size(61, 24)
        Me.Menu_Info.Text = "Help"
        Me.Menu_Info.ToolTipText = "Open the DRARATIA Help System"
        '
        'Btn_Output
        '
        Me.Btn_Output.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_Output.ForeColor = System.Drawing.Color.DarkBlue
        Me.Btn_Output.Image = CType(resources.GetObject("Btn_Output.Image"), System.Drawing.Image)
        Me.Btn_Output.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_Output.Location = New System.Drawing.Point(117, 296)
        Me.Btn_Output.Name = "Btn_Output"
        Me.Btn_Output.Size = New System.Drawing.Size(94, 23)
        Me.Btn_Output.TabIndex = 508
        Me.Btn_Output.Text = "Marks Output"
        Me.Btn_Output.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Btn_Output.UseVisualStyleBackColor = True
        '
        'Pan_Marks
        '
        Me.Pan_Marks.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Pan_Marks.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pan_Marks.Controls.Add(Me.Panel_Scoresheet)
        Me.Pan_Marks.Controls.Add(Me.Lab_FigNoRight)
        Me.Pan_Marks.Controls.Add(Me.Pbx_Lock)
        Me.Pan_Marks.Controls.Add(Me.Lab_FUversion)
        Me.Pan_Marks.Controls.Add(Me.Lab_FUexpl)
        Me.Pan_Marks.Controls.Add(Me.Lab_FigInfo)
        Me.Pan_Marks.Controls.Add(Me.PicBx_Keyboard)
        Me.Pan_Marks.Controls.Add(Me.HdrStrip_PilotDetails)
        Me.Pan_Marks.Controls.Add(Me.Lab_Seq)
        Me.Pan_Marks.Controls.Add(Me.Pnl_DisFig)
        Me.Pan_Marks.Controls.Add(Me.Lab_HZonly)
        Me.Pan_Marks.Controls.Add(Me.Pnl_DisQual)
        Me.Pan_Marks.Location = New System.Drawing.Point(7, 37)
        Me.Pan_Marks.Name = "Pan_Marks"
        Me.Pan_Marks.Size = New System.Drawing.Size(369, 174)
        Me.Pan_Marks.TabIndex = 537
        '
        'Panel_Scoresheet
        '
        Me.Panel_Scoresheet.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel_Scoresheet.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Scoresheet.Controls.Add(Me.Pbx_Close)
        Me.Panel_Scoresheet.Controls.Add(Me.Btn_SetValidity)
        Me.Panel_Scoresheet.Controls.Add(Me.Lab_Validity)
        Me.Panel_Scoresheet.Location = New System.Drawing.Point(60, 48)
        Me.Panel_Scoresheet.Name = "Panel_Scoresheet"
        Me.Panel_Scoresheet.Size = New System.Drawing.Size(196, 76)
        Me.Panel_Scoresheet.TabIndex = 580
        '
        'Btn_SetValidity
        '
        Me.Btn_SetValidity.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_SetValidity.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_SetValidity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_SetValidity.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn_SetValidity.Location = New System.Drawing.Point(4, 44)
        Me.Btn_SetValidity.Name = "Btn_SetValidity"
        Me.Btn_SetValidity.Size = New System.Drawing.Size(186, 24)
        Me.Btn_SetValidity.TabIndex = 1
        Me.Btn_SetValidity.Text = "Set the score sheet NOT Approved"
        Me.Btn_SetValidity.UseVisualStyleBackColor = False
        '
        'Lab_Validity
        '
        Me.Lab_Validity.AutoSize = True
        Me.Lab_Validity.BackColor = System.Drawing.Color.Transparent
        Me.Lab_Validity.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_Validity.ForeColor = System.Drawing.Color.Black
        Me.Lab_Validity.Location = New System.Drawing.Point(12, 5)
        Me.Lab_Validity.Name = "Lab_Validity"
        Me.Lab_Validity.Size = New System.Drawing.Size(170, 30)
        Me.Lab_Validity.TabIndex = 0
        Me.Lab_Validity.Text = ("This Pilots score sheet is   " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Approved by the Chief Judge   ")
        Me.Lab_Validity.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lab_FigNoRight
        '
        Me.Lab_FigNoRight.AutoSize = True
        Me.Lab_FigNoRight.BackColor = System.Drawing.Color.Transparent
        Me.Lab_FigNoRight.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_FigNoRight.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_FigNoRight.Location = New System.Drawing.Point(344, 100)
        Me.Lab_FigNoRight.Name = "Lab_FigNoRight"
        Me.Lab_FigNoRight.Size = New System.Drawing.Size(18, 12)
        Me.Lab_FigNoRight.TabIndex = 508
        Me.Lab_FigNoRight.Text = "Fig"
        '
        'Lab_FUversion
        '
        Me.Lab_FUversion.AutoSize = True
        Me.Lab_FUversion.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_FUversion.ForeColor = System.Drawing.Color.MediumBlue
        Me.Lab_FUversion.Location = New System.Drawing.Point(62, 62)
        Me.Lab_FUversion.Name = "Lab_FUversion"
        Me.Lab_FUversion.Size = New System.Drawing.Size(14, 15)
        Me.Lab_FUversion.TabIndex = 546
        Me.Lab_FUversion.Text = "A"
        '
        'Lab_FUexpl
        '
        Me.Lab_FUexpl.AutoSize = True
        Me.Lab_FUexpl.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_FUexpl.ForeColor = System.Drawing.Color.MediumBlue
        Me.Lab_FUexpl.Location = New System.Drawing.Point(33, 53)
        Me.Lab_FUexpl.Name = "Lab_FUexpl"
        Me.Lab_FUexpl.Size = New System.Drawing.Size(31, 24)
        Me.Lab_FUexpl.TabIndex = 547
        Me.Lab_FUexpl.Text = "F/Unk" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "   Seq:"
        '
        'HdrStrip_PilotDetails
        '
        Me.HdrStrip_PilotDetails.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HdrStrip_PilotDetails.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HdrStrip_PilotDetails.ForeColor = System.Drawing.Color.White
        Me.HdrStrip_PilotDetails.Location = New System.Drawing.Point(0, 0)
        Me.HdrStrip_PilotDetails.Name = "HdrStrip_PilotDetails"
        Me.HdrStrip_PilotDetails.Size = New System.Drawing.Size(369, 23)
        Me.HdrStrip_PilotDetails.TabIndex = 545
        Me.HdrStrip_PilotDetails.Text = "   Set in code ..."
        Me.HdrStrip_PilotDetails.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lab_9pt
        '
        Me.Lab_9pt.AutoSize = True
        Me.Lab_9pt.BackColor = System.Drawing.Color.Transparent
        Me.Lab_9pt.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lab_9pt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_9pt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_9pt.Location = New System.Drawing.Point(224, 299)
        Me.Lab_9pt.Name = "Lab_9pt"
        Me.Lab_9pt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lab_9pt.Size = New System.Drawing.Size(49, 15)
        Me.Lab_9pt.TabIndex = 513
        Me.Lab_9pt.Text = "9 pt text"
        '
        'Panel_Pens
        '
        Me.Panel_Pens.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel_Pens.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Pens.Controls.Add(Me.Pan_Copies)
        Me.Panel_Pens.Controls.Add(Me.Lab_ZeroPens)
        Me.Panel_Pens.Controls.Add(Me.HdrStrip_Pens)
        Me.Panel_Pens.Location = New System.Drawing.Point(7, 224)
        Me.Panel_Pens.Name = "Panel_Pens"
        Me.Panel_Pens.Size = New System.Drawing.Size(369, 66)
        Me.Panel_Pens.TabIndex = 538
        '
        'Lab_ZeroPens
        '
        Me.Lab_ZeroPens.AutoSize = True
        Me.Lab_ZeroPens.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Lab_ZeroPens.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_ZeroPens.ForeColor = System.Drawing.Color.Red
        Me.Lab_ZeroPens.Location = New System.Drawing.Point(72, 6)
        Me.Lab_ZeroPens.Name = "Lab_ZeroPens"
        Me.Lab_ZeroPens.Size = New System.Drawing.Size(221, 13)
        Me.Lab_ZeroPens.TabIndex = 0
        Me.Lab_ZeroPens.Text = " Press Spacebar to zero the Penalties"
        Me.Lab_ZeroPens.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HdrStrip_Pens
        '
        Me.HdrStrip_Pens.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HdrStrip_Pens.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HdrStrip_Pens.ForeColor = System.Drawing.Color.White
        Me.HdrStrip_Pens.Location = New System.Drawing.Point(0, 0)
        Me.HdrStrip_Pens.Name = "HdrStrip_Pens"
        Me.HdrStrip_Pens.Size = New System.Drawing.Size(66, 23)
        Me.HdrStrip_Pens.TabIndex = 0
        Me.HdrStrip_Pens.Text = " Penalties"
        Me.HdrStrip_Pens.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Btn_NextPilot
        '
        Me.Btn_NextPilot.ForeColor = System.Drawing.Color.DarkRed
        Me.Btn_NextPilot.Image = CType(resources.GetObject("Btn_NextPilot.Image"), System.Drawing.Image)
        Me.Btn_NextPilot.ImageAlign = System.Drawing.ContentAlignment.TopRight
        Me.Btn_NextPilot.Location = New System.Drawing.Point(299, 296)
        Me.Btn_NextPilot.Name = "Btn_NextPilot"
        Me.Btn_NextPilot.Size = New System.Drawing.Size(77, 23)
        Me.Btn_NextPilot.TabIndex = 2
        Me.Btn_NextPilot.Text = "Next Pilot"
        Me.Btn_NextPilot.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_NextPilot.UseVisualStyleBackColor = True
        '
        'Timer_DropList
        '
        '
        'Frm_PilotMarkSheet
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(385, 327)
        Me.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Controls.Add(Me.Btn_NextPilot)
        Me.Controls.Add(Me.Panel_Pens)
        Me.Controls.Add(Me.Pan_Marks)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.Lab_9pt)
        Me.Controls.Add(Me.Btn_Output)
        Me.Controls.Add(Me.Btn_SaveAndClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_PilotMarkSheet"
        Me.Text = "  Judges Marks Entry Score Sheet"
        CType(Me.PicBx_Keyboard, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pbx_Lock, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pan_Copies.ResumeLayout(False)
        Me.Pan_Copies.PerformLayout()
        CType(Me.NUD_Copies, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pbx_Close, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.OutputList.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Pan_Marks.ResumeLayout(False)
        Me.Pan_Marks.PerformLayout()
        Me.Panel_Scoresheet.ResumeLayout(False)
        Me.Panel_Scoresheet.PerformLayout()
        Me.Panel_Pens.ResumeLayout(False)
        Me.Panel_Pens.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
