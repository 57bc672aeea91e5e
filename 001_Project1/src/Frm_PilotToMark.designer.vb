Partial Class Frm_PilotToMark
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_PilotToMark))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ComboPilotName = New System.Windows.Forms.ComboBox()
        Me.Btn_MakeSheet = New System.Windows.Forms.Button()
        Me.Chk_BoxErrors = New System.Windows.Forms.CheckBox()
        Me.Chk_Signature = New System.Windows.Forms.CheckBox()
        Me.Chk_PilotNumber = New System.Windows.Forms.CheckBox()
        Me.Chk_FlyOrdNumber = New System.Windows.Forms.CheckBox()
        Me.Rad_NameSortLast = New System.Windows.Forms.RadioButton()
        Me.Rad_NameSortFirst = New System.Windows.Forms.RadioButton()
        Me.Chk_Photo = New System.Windows.Forms.CheckBox()
        Me.Chk_Flags = New System.Windows.Forms.CheckBox()
        Me.ComboSeqGrp = New System.Windows.Forms.ComboBox()
        Me.Lab_Msgs = New System.Windows.Forms.Label()
        Me.Pbx_Lock = New System.Windows.Forms.PictureBox()
        Me.Btn_PrintOrUpload = New System.Windows.Forms.Button()
        Me.Btn_Close = New System.Windows.Forms.Button()
        Me.Lab_WebRptDetailCheck = New System.Windows.Forms.Label()
        Me.Lab_RptInfoCheck = New System.Windows.Forms.Label()
        Me.Lab_LoginCheck = New System.Windows.Forms.Label()
        Me.Combo_SelectReport = New System.Windows.Forms.ComboBox()
        Me.Pbx1 = New System.Windows.Forms.PictureBox()
        Me.Chk_ShowHide = New System.Windows.Forms.CheckBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Pan_PicAndFlagPTM = New System.Windows.Forms.Panel()
        Me.Lab_NoTeamSetPTM = New System.Windows.Forms.Label()
        Me.Lab_NoPhotoPTM = New System.Windows.Forms.Label()
        Me.Pbx_PilotPTM = New System.Windows.Forms.PictureBox()
        Me.Pbx_TeamPTM = New System.Windows.Forms.PictureBox()
        Me.Lab_TLA_PTM = New System.Windows.Forms.Label()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Lab_SeqStyle = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Rad_Number = New System.Windows.Forms.RadioButton()
        Me.Rad_Level = New System.Windows.Forms.RadioButton()
        Me.Rad_Title = New System.Windows.Forms.RadioButton()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStrip_Flags = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_Photo = New System.Windows.Forms.ToolStripMenuItem()
        Me.Toolstrip_Highlight = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStrip_ResultsToPrinter = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStrip_WebServer = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_ResultsSetup = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_ReportTitle = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_ResultsToWeb = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeqLocking = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpSystemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_ScoreAdjustment = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.UtilitiesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_HeldScoreSheetList = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_Locking = New System.Windows.Forms.ToolStripMenuItem()
        Me.menu_Marks_KeySettings = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Info = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_OutputPrint = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_OutputWeb = New System.Windows.Forms.ToolStripMenuItem()
        Me.Pan_Info = New System.Windows.Forms.Panel()
        Me.Pan_PrintAndWeb = New System.Windows.Forms.Panel()
        Me.Lab_PrtRptDetailCheck = New System.Windows.Forms.Label()
        Me.Lab_Options = New System.Windows.Forms.Label()
        Me.Lab_OutputType = New System.Windows.Forms.Label()
        Me.Lab_NotApproved = New System.Windows.Forms.Label()
        Me.Ckb_AddPrefix = New System.Windows.Forms.CheckBox()
        Me.Pan_Options = New System.Windows.Forms.Panel()
        Me.Rad_PsortBC = New System.Windows.Forms.RadioButton()
        Me.Rad_PsortPnum = New System.Windows.Forms.RadioButton()
        Me.Rad_PsortFO = New System.Windows.Forms.RadioButton()
        Me.Lab_Status = New System.Windows.Forms.Label()
        Me.HdrStrip_Select = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        CType(Me.Pbx_Lock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pbx1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pan_PicAndFlagPTM.SuspendLayout()
        CType(Me.Pbx_PilotPTM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pbx_TeamPTM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.Pan_Info.SuspendLayout()
        Me.Pan_PrintAndWeb.SuspendLayout()
        Me.Pan_Options.SuspendLayout()
        Me.SuspendLayout()
        '
        'ComboPilotName
        '
        Me.ComboPilotName.BackColor = System.Drawing.Color.AliceBlue
        Me.ComboPilotName.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboPilotName.DropDownHeight = 250
        Me.ComboPilotName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboPilotName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboPilotName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboPilotName.IntegralHeight = False
        Me.ComboPilotName.Location = New System.Drawing.Point(336, 110)
        Me.ComboPilotName.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboPilotName.MaxDropDownItems = 15
        Me.ComboPilotName.Name = "ComboPilotName"
        Me.ComboPilotName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboPilotName.Size = New System.Drawing.Size(329, 25)
        Me.ComboPilotName.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.ComboPilotName, "Select the Pilot whose marks you wish to enter")
        '
        'Btn_MakeSheet
        '
        Me.Btn_MakeSheet.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_MakeSheet.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_MakeSheet.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Btn_MakeSheet.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_MakeSheet.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn_MakeSheet.Location = New System.Drawing.Point(717, 52)
        Me.Btn_MakeSheet.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_MakeSheet.Name = "Btn_MakeSheet"
        Me.Btn_MakeSheet.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Btn_MakeSheet.Size = New System.Drawing.Size(95, 52)
        Me.Btn_MakeSheet.TabIndex = 7
        Me.Btn_MakeSheet.Text = "Open this Score Sheet"
        Me.ToolTip1.SetToolTip(Me.Btn_MakeSheet, "Create and display the Raw Marks entry form for this Pilot")
        Me.Btn_MakeSheet.UseVisualStyleBackColor = False
        '
        'Chk_BoxErrors
        '
        Me.Chk_BoxErrors.AutoSize = True
        Me.Chk_BoxErrors.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_BoxErrors.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Chk_BoxErrors.Location = New System.Drawing.Point(507, 268)
        Me.Chk_BoxErrors.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_BoxErrors.Name = "Chk_BoxErrors"
        Me.Chk_BoxErrors.Size = New System.Drawing.Size(280, 21)
        Me.Chk_BoxErrors.TabIndex = 0
        Me.Chk_BoxErrors.Text = "A box round marks with possible conflict"
        Me.ToolTip1.SetToolTip(Me.Chk_BoxErrors, "Tick here to print a black box around" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "all conflicting data on the check-sheet")
        Me.Chk_BoxErrors.UseVisualStyleBackColor = True
        '
        'Chk_Signature
        '
        Me.Chk_Signature.AutoSize = True
        Me.Chk_Signature.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_Signature.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Chk_Signature.Location = New System.Drawing.Point(507, 244)
        Me.Chk_Signature.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_Signature.Name = "Chk_Signature"
        Me.Chk_Signature.Size = New System.Drawing.Size(271, 21)
        Me.Chk_Signature.TabIndex = 108
        Me.Chk_Signature.Text = "A signature box [ ... ] for Pilot approval"
        Me.ToolTip1.SetToolTip(Me.Chk_Signature, "Add a signature box for the Pilot to" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "approve the printed Check-Sheet")
        Me.Chk_Signature.UseVisualStyleBackColor = True
        '
        'Chk_PilotNumber
        '
        Me.Chk_PilotNumber.AutoSize = True
        Me.Chk_PilotNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_PilotNumber.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Chk_PilotNumber.Location = New System.Drawing.Point(507, 293)
        Me.Chk_PilotNumber.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_PilotNumber.Name = "Chk_PilotNumber"
        Me.Chk_PilotNumber.Size = New System.Drawing.Size(181, 21)
        Me.Chk_PilotNumber.TabIndex = 0
        Me.Chk_PilotNumber.Text = "The DRARATIA Pilot number"
        Me.ToolTip1.SetToolTip(Me.Chk_PilotNumber, "Tick to print the Pilots registration" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "number to the left of the name")
        Me.Chk_PilotNumber.UseVisualStyleBackColor = True
        '
        'Chk_FlyOrdNumber
        '
        Me.Chk_FlyOrdNumber.AutoSize = True
        Me.Chk_FlyOrdNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_FlyOrdNumber.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Chk_FlyOrdNumber.Location = New System.Drawing.Point(507, 219)
        Me.Chk_FlyOrdNumber.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_FlyOrdNumber.Name = "Chk_FlyOrdNumber"
        Me.Chk_FlyOrdNumber.Size = New System.Drawing.Size(143, 21)
        Me.Chk_FlyOrdNumber.TabIndex = 110
        Me.Chk_FlyOrdNumber.Text = "Pilots F/O number"
        Me.ToolTip1.SetToolTip(Me.Chk_FlyOrdNumber, "Tick to print the Pilots flying" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "order to the left of the name")
        Me.Chk_FlyOrdNumber.UseVisualStyleBackColor = True
        '
        'Rad_NameSortLast
        '
        Me.Rad_NameSortLast.AutoSize = True
        Me.Rad_NameSortLast.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rad_NameSortLast.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Rad_NameSortLast.Location = New System.Drawing.Point(380, 169)
        Me.Rad_NameSortLast.Margin = New System.Windows.Forms.Padding(4)
        Me.Rad_NameSortLast.Name = "Rad_NameSortLast"
        Me.Rad_NameSortLast.Size = New System.Drawing.Size(95, 21)
        Me.Rad_NameSortLast.TabIndex = 10
        Me.Rad_NameSortLast.TabStop = True
        Me.Rad_NameSortLast.Text = "Last name"
        Me.ToolTip1.SetToolTip(Me.Rad_NameSortLast, "Order Pilots by their last name")
        Me.Rad_NameSortLast.UseVisualStyleBackColor = True
        '
        'Rad_NameSortFirst
        '
        Me.Rad_NameSortFirst.AutoSize = True
        Me.Rad_NameSortFirst.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rad_NameSortFirst.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Rad_NameSortFirst.Location = New System.Drawing.Point(279, 169)
        Me.Rad_NameSortFirst.Margin = New System.Windows.Forms.Padding(4)
        Me.Rad_NameSortFirst.Name = "Rad_NameSortFirst"
        Me.Rad_NameSortFirst.Size = New System.Drawing.Size(95, 21)
        Me.Rad_NameSortFirst.TabIndex = 10
        Me.Rad_NameSortFirst.TabStop = True
        Me.Rad_NameSortFirst.Text = "First name"
        Me.ToolTip1.SetToolTip(Me.Rad_NameSortFirst, "Order Pilots by their first name")
        Me.Rad_NameSortFirst.UseVisualStyleBackColor = True
        '
        'Chk_Photo
        '
        Me.Chk_Photo.AutoSize = True
        Me.Chk_Photo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_Photo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Chk_Photo.Location = New System.Drawing.Point(507, 170)
        Me.Chk_Photo.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_Photo.Name = "Chk_Photo"
        Me.Chk_Photo.Size = New System.Drawing.Size(104, 21)
        Me.Chk_Photo.TabIndex = 536
        Me.Chk_Photo.Text = "Pilot photos"
        Me.ToolTip1.SetToolTip(Me.Chk_Photo, "Tick to show Pilots photos" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "on their marks check-sheet")
        Me.Chk_Photo.UseVisualStyleBackColor = True
        '
        'Chk_Flags
        '
        Me.Chk_Flags.AutoSize = True
        Me.Chk_Flags.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_Flags.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Chk_Flags.Location = New System.Drawing.Point(507, 194)
        Me.Chk_Flags.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_Flags.Name = "Chk_Flags"
        Me.Chk_Flags.Size = New System.Drawing.Size(100, 21)
        Me.Chk_Flags.TabIndex = 535
        Me.Chk_Flags.Text = "Team flags"
        Me.ToolTip1.SetToolTip(Me.Chk_Flags, "Tick to show Team flags" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "on their marks check-sheets")
        Me.Chk_Flags.UseVisualStyleBackColor = True
        '
        'ComboSeqGrp
        '
        Me.ComboSeqGrp.BackColor = System.Drawing.Color.Honeydew
        Me.ComboSeqGrp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboSeqGrp.DropDownWidth = 250
        Me.ComboSeqGrp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboSeqGrp.FormattingEnabled = True
        Me.ComboSeqGrp.Location = New System.Drawing.Point(275, 60)
        Me.ComboSeqGrp.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboSeqGrp.MaxDropDownItems = 15
        Me.ComboSeqGrp.Name = "ComboSeqGrp"
        Me.ComboSeqGrp.Size = New System.Drawing.Size(391, 25)
        Me.ComboSeqGrp.TabIndex = 565
        Me.ToolTip1.SetToolTip(Me.ComboSeqGrp, "Select the target Sequence to see / set the Flying Order")
        '
        'Lab_Msgs
        '
        Me.Lab_Msgs.BackColor = System.Drawing.Color.SeaShell
        Me.Lab_Msgs.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lab_Msgs.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lab_Msgs.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_Msgs.ForeColor = System.Drawing.Color.MediumBlue
        Me.Lab_Msgs.Location = New System.Drawing.Point(11, 377)
        Me.Lab_Msgs.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lab_Msgs.Name = "Lab_Msgs"
        Me.Lab_Msgs.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lab_Msgs.Size = New System.Drawing.Size(827, 27)
        Me.Lab_Msgs.TabIndex = 1
        Me.Lab_Msgs.Text = "F/O messages ... text set in code"
        Me.Lab_Msgs.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Lab_Msgs, "This footer info line shows whether there is a" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Flying Order stored for the selected Sequenc" &
        "e" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "or Group, and details of any pilots Cut from it")
        '
        'Pbx_Lock
        '
        Me.Pbx_Lock.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Pbx_Lock.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Pbx_Lock.Location = New System.Drawing.Point(672, 59)
        Me.Pbx_Lock.Margin = New System.Windows.Forms.Padding(4)
        Me.Pbx_Lock.Name = "Pbx_Lock"
        Me.Pbx_Lock.Size = New System.Drawing.Size(31, 28)
        Me.Pbx_Lock.TabIndex = 574
        Me.Pbx_Lock.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Pbx_Lock, "Change sequence" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Lock/Unlock state")
        '
        'Btn_PrintOrUpload
        '
        Me.Btn_PrintOrUpload.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_PrintOrUpload.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_PrintOrUpload.ForeColor = System.Drawing.Color.MediumBlue
        Me.Btn_PrintOrUpload.Location = New System.Drawing.Point(9, 178)
        Me.Btn_PrintOrUpload.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_PrintOrUpload.Name = "Btn_PrintOrUpload"
        Me.Btn_PrintOrUpload.Size = New System.Drawing.Size(331, 28)
        Me.Btn_PrintOrUpload.TabIndex = 584
        Me.Btn_PrintOrUpload.Text = "Action set in code"
        Me.ToolTip1.SetToolTip(Me.Btn_PrintOrUpload, "Start the Results recalculation and" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Output process for this Report")
        Me.Btn_PrintOrUpload.UseVisualStyleBackColor = True
        '
        'Btn_Close
        '
        Me.Btn_Close.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Close.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Btn_Close.Location = New System.Drawing.Point(344, 178)
        Me.Btn_Close.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_Close.Name = "Btn_Close"
        Me.Btn_Close.Size = New System.Drawing.Size(56, 28)
        Me.Btn_Close.TabIndex = 582
        Me.Btn_Close.Text = "Close"
        Me.ToolTip1.SetToolTip(Me.Btn_Close, "Close this panel")
        Me.Btn_Close.UseVisualStyleBackColor = True
        '
        'Lab_WebRptDetailCheck
        '
        Me.Lab_WebRptDetailCheck.AutoSize = True
        Me.Lab_WebRptDetailCheck.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Lab_WebRptDetailCheck.ForeColor = System.Drawing.Color.MediumBlue
        Me.Lab_WebRptDetailCheck.Location = New System.Drawing.Point(16, 150)
        Me.Lab_WebRptDetailCheck.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lab_WebRptDetailCheck.Name = "Lab_WebRptDetailCheck"
        Me.Lab_WebRptDetailCheck.Size = New System.Drawing.Size(225, 16)
        Me.Lab_WebRptDetailCheck.TabIndex = 585
        Me.Lab_WebRptDetailCheck.Text = "2.  Web Output Report settings check"
        Me.ToolTip1.SetToolTip(Me.Lab_WebRptDetailCheck, "Opan the Report Creation and Edit form" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to review and validate your stored settings" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "for the Results Report you have select" &
        "ed")
        '
        'Lab_RptInfoCheck
        '
        Me.Lab_RptInfoCheck.AutoSize = True
        Me.Lab_RptInfoCheck.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Lab_RptInfoCheck.ForeColor = System.Drawing.Color.MediumBlue
        Me.Lab_RptInfoCheck.Location = New System.Drawing.Point(16, 91)
        Me.Lab_RptInfoCheck.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lab_RptInfoCheck.Name = "Lab_RptInfoCheck"
        Me.Lab_RptInfoCheck.Size = New System.Drawing.Size(253, 16)
        Me.Lab_RptInfoCheck.TabIndex = 585
        Me.Lab_RptInfoCheck.Text = "1  Review the status of items in this Report"
        Me.ToolTip1.SetToolTip(Me.Lab_RptInfoCheck, "Open the Report details info form" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to review and edit sequence Locks," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Medals and other local features")
        '
        'Lab_LoginCheck
        '
        Me.Lab_LoginCheck.AutoSize = True
        Me.Lab_LoginCheck.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Lab_LoginCheck.ForeColor = System.Drawing.Color.MediumBlue
        Me.Lab_LoginCheck.Location = New System.Drawing.Point(15, 130)
        Me.Lab_LoginCheck.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lab_LoginCheck.Name = "Lab_LoginCheck"
        Me.Lab_LoginCheck.Size = New System.Drawing.Size(234, 16)
        Me.Lab_LoginCheck.TabIndex = 585
        Me.Lab_LoginCheck.Text = "3.  Check your web server login details"
        Me.ToolTip1.SetToolTip(Me.Lab_LoginCheck, "Open the Server Login form to review" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "all your stored website credentials")
        '
        'Combo_SelectReport
        '
        Me.Combo_SelectReport.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Combo_SelectReport.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_SelectReport.FormattingEnabled = True
        Me.Combo_SelectReport.Location = New System.Drawing.Point(9, 32)
        Me.Combo_SelectReport.Margin = New System.Windows.Forms.Padding(4)
        Me.Combo_SelectReport.Name = "Combo_SelectReport"
        Me.Combo_SelectReport.Size = New System.Drawing.Size(391, 24)
        Me.Combo_SelectReport.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.Combo_SelectReport, "Select a suitable Results" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Report from this list")
        '
        'Pbx1
        '
        Me.Pbx1.BackgroundImage = CType(resources.GetObject("Pbx1.BackgroundImage"), System.Drawing.Image)
        Me.Pbx1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Pbx1.Location = New System.Drawing.Point(336, 69)
        Me.Pbx1.Margin = New System.Windows.Forms.Padding(4)
        Me.Pbx1.Name = "Pbx1"
        Me.Pbx1.Size = New System.Drawing.Size(48, 44)
        Me.Pbx1.TabIndex = 586
        Me.Pbx1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Pbx1, "Show or Hide the results on your" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "monitor after a fresh calculation")
        '
        'Chk_ShowHide
        '
        Me.Chk_ShowHide.AutoSize = True
        Me.Chk_ShowHide.Location = New System.Drawing.Point(315, 100)
        Me.Chk_ShowHide.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_ShowHide.Name = "Chk_ShowHide"
        Me.Chk_ShowHide.Size = New System.Drawing.Size(78, 52)
        Me.Chk_ShowHide.TabIndex = 587
        Me.Chk_ShowHide.Text = vbCrLf & "Show in" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Browser"
        Me.ToolTip1.SetToolTip(Me.Chk_ShowHide, "Show or Hide the results on your" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "monitor after a fresh calculation")
        Me.Chk_ShowHide.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Silver
        Me.Panel3.Location = New System.Drawing.Point(220, 86)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1, 37)
        Me.Panel3.TabIndex = 571
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Silver
        Me.Panel4.Location = New System.Drawing.Point(241, 75)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(20, 1)
        Me.Panel4.TabIndex = 571
        '
        'Pan_PicAndFlagPTM
        '
        Me.Pan_PicAndFlagPTM.BackColor = System.Drawing.Color.Transparent
        Me.Pan_PicAndFlagPTM.BackgroundImage = CType(resources.GetObject("Pan_PicAndFlagPTM.BackgroundImage"), System.Drawing.Image)
        Me.Pan_PicAndFlagPTM.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Pan_PicAndFlagPTM.Controls.Add(Me.Lab_NoTeamSetPTM)
        Me.Pan_PicAndFlagPTM.Controls.Add(Me.Lab_NoPhotoPTM)
        Me.Pan_PicAndFlagPTM.Controls.Add(Me.Pbx_PilotPTM)
        Me.Pan_PicAndFlagPTM.Controls.Add(Me.Pbx_TeamPTM)
        Me.Pan_PicAndFlagPTM.Controls.Add(Me.Lab_TLA_PTM)
        Me.Pan_PicAndFlagPTM.Location = New System.Drawing.Point(15, 48)
        Me.Pan_PicAndFlagPTM.Margin = New System.Windows.Forms.Padding(4)
        Me.Pan_PicAndFlagPTM.Name = "Pan_PicAndFlagPTM"
        Me.Pan_PicAndFlagPTM.Size = New System.Drawing.Size(167, 256)
        Me.Pan_PicAndFlagPTM.TabIndex = 539
        '
        'Lab_NoTeamSetPTM
        '
        Me.Lab_NoTeamSetPTM.BackColor = System.Drawing.Color.Transparent
        Me.Lab_NoTeamSetPTM.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_NoTeamSetPTM.ForeColor = System.Drawing.Color.DarkGray
        Me.Lab_NoTeamSetPTM.Location = New System.Drawing.Point(32, 214)
        Me.Lab_NoTeamSetPTM.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lab_NoTeamSetPTM.Name = "Lab_NoTeamSetPTM"
        Me.Lab_NoTeamSetPTM.Size = New System.Drawing.Size(93, 32)
        Me.Lab_NoTeamSetPTM.TabIndex = 566
        Me.Lab_NoTeamSetPTM.Text = "This Pilot has" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "no Team set"
        Me.Lab_NoTeamSetPTM.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lab_NoPhotoPTM
        '
        Me.Lab_NoPhotoPTM.AutoSize = True
        Me.Lab_NoPhotoPTM.BackColor = System.Drawing.Color.White
        Me.Lab_NoPhotoPTM.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lab_NoPhotoPTM.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_NoPhotoPTM.ForeColor = System.Drawing.Color.DarkGray
        Me.Lab_NoPhotoPTM.Location = New System.Drawing.Point(27, 52)
        Me.Lab_NoPhotoPTM.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lab_NoPhotoPTM.Name = "Lab_NoPhotoPTM"
        Me.Lab_NoPhotoPTM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lab_NoPhotoPTM.Size = New System.Drawing.Size(92, 72)
        Me.Lab_NoPhotoPTM.TabIndex = 1
        Me.Lab_NoPhotoPTM.Text = "You have" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "no DRARATIA" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "photo stored" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "fo" &
    "r this Pilot"
        Me.Lab_NoPhotoPTM.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pbx_PilotPTM
        '
        Me.Pbx_PilotPTM.BackColor = System.Drawing.Color.White
        Me.Pbx_PilotPTM.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pbx_PilotPTM.Location = New System.Drawing.Point(8, 7)
        Me.Pbx_PilotPTM.Margin = New System.Windows.Forms.Padding(4)
        Me.Pbx_PilotPTM.Name = "Pbx_PilotPTM"
        Me.Pbx_PilotPTM.Size = New System.Drawing.Size(141, 183)
        Me.Pbx_PilotPTM.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Pbx_PilotPTM.TabIndex = 533
        Me.Pbx_PilotPTM.TabStop = False
        '
        'Pbx_TeamPTM
        '
        Me.Pbx_TeamPTM.BackColor = System.Drawing.Color.White
        Me.Pbx_TeamPTM.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Pbx_TeamPTM.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pbx_TeamPTM.Location = New System.Drawing.Point(21, 202)
        Me.Pbx_TeamPTM.Margin = New System.Windows.Forms.Padding(4)
        Me.Pbx_TeamPTM.Name = "Pbx_TeamPTM"
        Me.Pbx_TeamPTM.Size = New System.Drawing.Size(61, 41)
        Me.Pbx_TeamPTM.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Pbx_TeamPTM.TabIndex = 534
        Me.Pbx_TeamPTM.TabStop = False
        '
        'Lab_TLA_PTM
        '
        Me.Lab_TLA_PTM.BackColor = System.Drawing.Color.Transparent
        Me.Lab_TLA_PTM.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lab_TLA_PTM.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_TLA_PTM.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_TLA_PTM.Location = New System.Drawing.Point(21, 213)
        Me.Lab_TLA_PTM.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lab_TLA_PTM.Name = "Lab_TLA_PTM"
        Me.Lab_TLA_PTM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lab_TLA_PTM.Size = New System.Drawing.Size(128, 20)
        Me.Lab_TLA_PTM.TabIndex = 1
        Me.Lab_TLA_PTM.Text = "TLA"
        Me.Lab_TLA_PTM.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.Color.Silver
        Me.Panel11.Location = New System.Drawing.Point(221, 123)
        Me.Panel11.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(103, 1)
        Me.Panel11.TabIndex = 571
        '
        'Lab_SeqStyle
        '
        Me.Lab_SeqStyle.AutoSize = True
        Me.Lab_SeqStyle.BackColor = System.Drawing.Color.Transparent
        Me.Lab_SeqStyle.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lab_SeqStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_SeqStyle.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_SeqStyle.Location = New System.Drawing.Point(275, 87)
        Me.Lab_SeqStyle.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lab_SeqStyle.Name = "Lab_SeqStyle"
        Me.Lab_SeqStyle.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lab_SeqStyle.Size = New System.Drawing.Size(272, 15)
        Me.Lab_SeqStyle.TabIndex = 539
        Me.Lab_SeqStyle.Text = "Sequence type and FP setting - text set in code ..."
        Me.Lab_SeqStyle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(193, 65)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 17)
        Me.Label1.TabIndex = 566
        Me.Label1.Text = "Select"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label4.Location = New System.Drawing.Point(372, 39)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(44, 15)
        Me.Label4.TabIndex = 567
        Me.Label4.Text = "Sort by"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label2.Location = New System.Drawing.Point(281, 148)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(148, 15)
        Me.Label2.TabIndex = 54
        Me.Label2.Text = "Pilot names display order:"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Rad_Number)
        Me.Panel1.Controls.Add(Me.Rad_Level)
        Me.Panel1.Controls.Add(Me.Rad_Title)
        Me.Panel1.Location = New System.Drawing.Point(419, 31)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(207, 32)
        Me.Panel1.TabIndex = 570
        '
        'Rad_Number
        '
        Me.Rad_Number.AutoSize = True
        Me.Rad_Number.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rad_Number.ForeColor = System.Drawing.Color.DarkBlue
        Me.Rad_Number.Location = New System.Drawing.Point(4, 6)
        Me.Rad_Number.Margin = New System.Windows.Forms.Padding(4)
        Me.Rad_Number.Name = "Rad_Number"
        Me.Rad_Number.Size = New System.Drawing.Size(73, 19)
        Me.Rad_Number.TabIndex = 586
        Me.Rad_Number.TabStop = True
        Me.Rad_Number.Text = "Number"
        Me.Rad_Number.UseVisualStyleBackColor = True
        '
        'Rad_Level
        '
        Me.Rad_Level.AutoSize = True
        Me.Rad_Level.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rad_Level.ForeColor = System.Drawing.Color.DarkBlue
        Me.Rad_Level.Location = New System.Drawing.Point(83, 6)
        Me.Rad_Level.Margin = New System.Windows.Forms.Padding(4)
        Me.Rad_Level.Name = "Rad_Level"
        Me.Rad_Level.Size = New System.Drawing.Size(57, 19)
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
        Me.Rad_Title.Location = New System.Drawing.Point(148, 6)
        Me.Rad_Title.Margin = New System.Windows.Forms.Padding(4)
        Me.Rad_Title.Name = "Rad_Title"
        Me.Rad_Title.Size = New System.Drawing.Size(51, 19)
        Me.Rad_Title.TabIndex = 568
        Me.Rad_Title.TabStop = True
        Me.Rad_Title.Text = "Title"
        Me.Rad_Title.UseVisualStyleBackColor = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStrip_Flags, Me.ToolStrip_Photo, Me.Toolstrip_Highlight, Me.ToolStripSeparator1, Me.ToolStrip_ResultsToPrinter, Me.ToolStripSeparator5, Me.ToolStrip_WebServer, Me.ToolStrip_ResultsSetup, Me.ToolStrip_ReportTitle, Me.ToolStrip_ResultsToWeb, Me.ToolStripSeparator4, Me.ToolStripSeqLocking, Me.HelpSystemToolStripMenuItem, Me.ToolStrip_ScoreAdjustment})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.ShowImageMargin = False
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(388, 264)
        '
        'ToolStrip_Flags
        '
        Me.ToolStrip_Flags.Name = "ToolStrip_Flags"
        Me.ToolStrip_Flags.Size = New System.Drawing.Size(387, 22)
        Me.ToolStrip_Flags.Text = "Team flags on - click to turn off"
        '
        'ToolStrip_Photo
        '
        Me.ToolStrip_Photo.Name = "ToolStrip_Photo"
        Me.ToolStrip_Photo.Size = New System.Drawing.Size(387, 22)
        Me.ToolStrip_Photo.Text = "Pilot photos ON - click to turn ON"
        '
        'Toolstrip_Highlight
        '
        Me.Toolstrip_Highlight.Name = "Toolstrip_Highlight"
        Me.Toolstrip_Highlight.Size = New System.Drawing.Size(387, 22)
        Me.Toolstrip_Highlight.Text = "Print highlighter on - click to turn off"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(384, 6)
        '
        'ToolStrip_ResultsToPrinter
        '
        Me.ToolStrip_ResultsToPrinter.Name = "ToolStrip_ResultsToPrinter"
        Me.ToolStrip_ResultsToPrinter.Size = New System.Drawing.Size(387, 22)
        Me.ToolStrip_ResultsToPrinter.Text = "Output Results    . . .   to your printer"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(384, 6)
        '
        'ToolStrip_WebServer
        '
        Me.ToolStrip_WebServer.Name = "ToolStrip_WebServer"
        Me.ToolStrip_WebServer.Size = New System.Drawing.Size(387, 22)
        Me.ToolStrip_WebServer.Text = "Check the Server Login details are all correct"
        '
        'ToolStrip_ResultsSetup
        '
        Me.ToolStrip_ResultsSetup.Name = "ToolStrip_ResultsSetup"
        Me.ToolStrip_ResultsSetup.Size = New System.Drawing.Size(387, 22)
        Me.ToolStrip_ResultsSetup.Text = "Check your Results Report settings are as required"
        '
        'ToolStrip_ReportTitle
        '
        Me.ToolStrip_ReportTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip_ReportTitle.Name = "ToolStrip_ReportTitle"
        Me.ToolStrip_ReportTitle.Size = New System.Drawing.Size(387, 22)
        Me.ToolStrip_ReportTitle.Text = "    When these are both set you can -"
        '
        'ToolStrip_ResultsToWeb
        '
        Me.ToolStrip_ResultsToWeb.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.ToolStrip_ResultsToWeb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip_ResultsToWeb.ForeColor = System.Drawing.Color.Black
        Me.ToolStrip_ResultsToWeb.Name = "ToolStrip_ResultsToWeb"
        Me.ToolStrip_ResultsToWeb.Size = New System.Drawing.Size(387, 22)
        Me.ToolStrip_ResultsToWeb.Text = "Recalculate and Upload these Results to the Website"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(384, 6)
        '
        'ToolStripSeqLocking
        '
        Me.ToolStripSeqLocking.Name = "ToolStripSeqLocking"
        Me.ToolStripSeqLocking.Size = New System.Drawing.Size(387, 22)
        Me.ToolStripSeqLocking.Text = "Lock or Unlock Sequences"
        '
        'HelpSystemToolStripMenuItem
        '
        Me.HelpSystemToolStripMenuItem.Name = "HelpSystemToolStripMenuItem"
        Me.HelpSystemToolStripMenuItem.Size = New System.Drawing.Size(387, 22)
        Me.HelpSystemToolStripMenuItem.Text = "Instructions for this form"
        '
        'ToolStrip_ScoreAdjustment
        '
        Me.ToolStrip_ScoreAdjustment.BackColor = System.Drawing.Color.MistyRose
        Me.ToolStrip_ScoreAdjustment.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip_ScoreAdjustment.Name = "ToolStrip_ScoreAdjustment"
        Me.ToolStrip_ScoreAdjustment.Size = New System.Drawing.Size(387, 22)
        Me.ToolStrip_ScoreAdjustment.Text = "Non-CIVA Score Adjustment"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.MenuStrip1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UtilitiesToolStripMenuItem, Me.Menu_Info, Me.Menu_OutputPrint, Me.ToolStripMenuItem1, Me.Menu_OutputWeb})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(851, 28)
        Me.MenuStrip1.TabIndex = 536
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'UtilitiesToolStripMenuItem
        '
        Me.UtilitiesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator7, Me.Menu_HeldScoreSheetList, Me.ToolStripSeparator2, Me.Menu_Locking, Me.menu_Marks_KeySettings})
        Me.UtilitiesToolStripMenuItem.Image = My.Resources.Resources.menu_toolbox1
        Me.UtilitiesToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.UtilitiesToolStripMenuItem.Name = "UtilitiesToolStripMenuItem"
        Me.UtilitiesToolStripMenuItem.Size = New System.Drawing.Size(87, 24)
        Me.UtilitiesToolStripMenuItem.Text = "Toolbox"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(439, 6)
        '
        'Menu_HeldScoreSheetList
        '
        Me.Menu_HeldScoreSheetList.Image = CType(resources.GetObject("Menu_HeldScoreSheetList.Image"), System.Drawing.Image)
        Me.Menu_HeldScoreSheetList.Name = "Menu_HeldScoreSheetList"
        Me.Menu_HeldScoreSheetList.Size = New System.Drawing.Size(442, 26)
        Me.Menu_HeldScoreSheetList.Text = "List Score Sheets ""♦ not Approved"" by the Chief Judge"
        Me.Menu_HeldScoreSheetList.ToolTipText = "Show a list of Pilots whose Score Sheet" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "has not been Approved by the Chief Judge"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(439, 6)
        '
        'Menu_Locking
        '
        Me.Menu_Locking.Image = CType(resources.GetObject("Menu_Locking.Image"), System.Drawing.Image)
        Me.Menu_Locking.Name = "Menu_Locking"
        Me.Menu_Locking.Size = New System.Drawing.Size(442, 26)
        Me.Menu_Locking.Text = "Lock or Unlock Sequences"
        Me.Menu_Locking.ToolTipText = "Lock or Unlock Sequences"
        '
        'menu_Marks_KeySettings
        '
        Me.menu_Marks_KeySettings.Image = CType(resources.GetObject("menu_Marks_KeySettings.Image"), System.Drawing.Image)
        Me.menu_Marks_KeySettings.Name = "menu_Marks_KeySettings"
        Me.menu_Marks_KeySettings.Size = New System.Drawing.Size(442, 26)
        Me.menu_Marks_KeySettings.Text = "Change the marks entry Keyboard settings"
        Me.menu_Marks_KeySettings.ToolTipText = "Change the Keyboard marks settings"
        '
        'Menu_Info
        '
        Me.Menu_Info.Image = My.Resources.Resources.menu_help1
        Me.Menu_Info.Name = "Menu_Info"
        Me.Menu_Info.Size = New System.Drawing.Size(151, 24)
        Me.Menu_Info.Text = "Help                    "
        '
        'Menu_OutputPrint
        '
        Me.Menu_OutputPrint.BackColor = System.Drawing.Color.Gray
        Me.Menu_OutputPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Menu_OutputPrint.ForeColor = System.Drawing.Color.White
        Me.Menu_OutputPrint.Image = My.Resources.Resources.menu_output2
        Me.Menu_OutputPrint.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Menu_OutputPrint.Name = "Menu_OutputPrint"
        Me.Menu_OutputPrint.Size = New System.Drawing.Size(176, 24)
        Me.Menu_OutputPrint.Text = "Results Output to Print"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.BackColor = System.Drawing.Color.Honeydew
        Me.ToolStripMenuItem1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.None
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(14, 24)
        Me.ToolStripMenuItem1.Text = " "
        '
        'Menu_OutputWeb
        '
        Me.Menu_OutputWeb.BackColor = System.Drawing.Color.Gray
        Me.Menu_OutputWeb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Menu_OutputWeb.ForeColor = System.Drawing.Color.White
        Me.Menu_OutputWeb.Image = CType(resources.GetObject("Menu_OutputWeb.Image"), System.Drawing.Image)
        Me.Menu_OutputWeb.Name = "Menu_OutputWeb"
        Me.Menu_OutputWeb.Size = New System.Drawing.Size(185, 24)
        Me.Menu_OutputWeb.Text = "Results Output to Web"
        '
        'Pan_Info
        '
        Me.Pan_Info.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Pan_Info.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pan_Info.Controls.Add(Me.Pan_PrintAndWeb)
        Me.Pan_Info.Controls.Add(Me.Lab_NotApproved)
        Me.Pan_Info.Controls.Add(Me.Ckb_AddPrefix)
        Me.Pan_Info.Controls.Add(Me.Pan_Options)
        Me.Pan_Info.Controls.Add(Me.Lab_Status)
        Me.Pan_Info.Controls.Add(Me.Pbx_Lock)
        Me.Pan_Info.Controls.Add(Me.ComboSeqGrp)
        Me.Pan_Info.Controls.Add(Me.Panel3)
        Me.Pan_Info.Controls.Add(Me.Btn_MakeSheet)
        Me.Pan_Info.Controls.Add(Me.HdrStrip_Select)
        Me.Pan_Info.Controls.Add(Me.Panel4)
        Me.Pan_Info.Controls.Add(Me.Pan_PicAndFlagPTM)
        Me.Pan_Info.Controls.Add(Me.Panel1)
        Me.Pan_Info.Controls.Add(Me.Label5)
        Me.Pan_Info.Controls.Add(Me.Label2)
        Me.Pan_Info.Controls.Add(Me.Rad_NameSortFirst)
        Me.Pan_Info.Controls.Add(Me.Rad_NameSortLast)
        Me.Pan_Info.Controls.Add(Me.ComboPilotName)
        Me.Pan_Info.Controls.Add(Me.Panel11)
        Me.Pan_Info.Controls.Add(Me.Chk_Signature)
        Me.Pan_Info.Controls.Add(Me.Chk_BoxErrors)
        Me.Pan_Info.Controls.Add(Me.Chk_PilotNumber)
        Me.Pan_Info.Controls.Add(Me.Chk_FlyOrdNumber)
        Me.Pan_Info.Controls.Add(Me.Lab_SeqStyle)
        Me.Pan_Info.Controls.Add(Me.Chk_Photo)
        Me.Pan_Info.Controls.Add(Me.Chk_Flags)
        Me.Pan_Info.Controls.Add(Me.Label4)
        Me.Pan_Info.Controls.Add(Me.Label3)
        Me.Pan_Info.Controls.Add(Me.Label7)
        Me.Pan_Info.Controls.Add(Me.Label6)
        Me.Pan_Info.Controls.Add(Me.Label1)
        Me.Pan_Info.Location = New System.Drawing.Point(11, 39)
        Me.Pan_Info.Margin = New System.Windows.Forms.Padding(4)
        Me.Pan_Info.Name = "Pan_Info"
        Me.Pan_Info.Size = New System.Drawing.Size(827, 329)
        Me.Pan_Info.TabIndex = 539
        '
        'Pan_PrintAndWeb
        '
        Me.Pan_PrintAndWeb.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Pan_PrintAndWeb.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pan_PrintAndWeb.Controls.Add(Me.Pbx1)
        Me.Pan_PrintAndWeb.Controls.Add(Me.Chk_ShowHide)
        Me.Pan_PrintAndWeb.Controls.Add(Me.Lab_PrtRptDetailCheck)
        Me.Pan_PrintAndWeb.Controls.Add(Me.Lab_WebRptDetailCheck)
        Me.Pan_PrintAndWeb.Controls.Add(Me.Lab_RptInfoCheck)
        Me.Pan_PrintAndWeb.Controls.Add(Me.Lab_LoginCheck)
        Me.Pan_PrintAndWeb.Controls.Add(Me.Btn_PrintOrUpload)
        Me.Pan_PrintAndWeb.Controls.Add(Me.Btn_Close)
        Me.Pan_PrintAndWeb.Controls.Add(Me.Lab_Options)
        Me.Pan_PrintAndWeb.Controls.Add(Me.Lab_OutputType)
        Me.Pan_PrintAndWeb.Controls.Add(Me.Combo_SelectReport)
        Me.Pan_PrintAndWeb.Location = New System.Drawing.Point(40, 71)
        Me.Pan_PrintAndWeb.Margin = New System.Windows.Forms.Padding(4)
        Me.Pan_PrintAndWeb.Name = "Pan_PrintAndWeb"
        Me.Pan_PrintAndWeb.Size = New System.Drawing.Size(414, 220)
        Me.Pan_PrintAndWeb.TabIndex = 580
        '
        'Lab_PrtRptDetailCheck
        '
        Me.Lab_PrtRptDetailCheck.AutoSize = True
        Me.Lab_PrtRptDetailCheck.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Lab_PrtRptDetailCheck.ForeColor = System.Drawing.Color.MediumBlue
        Me.Lab_PrtRptDetailCheck.Location = New System.Drawing.Point(16, 111)
        Me.Lab_PrtRptDetailCheck.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lab_PrtRptDetailCheck.Name = "Lab_PrtRptDetailCheck"
        Me.Lab_PrtRptDetailCheck.Size = New System.Drawing.Size(248, 16)
        Me.Lab_PrtRptDetailCheck.TabIndex = 585
        Me.Lab_PrtRptDetailCheck.Text = "2.  Check the Print Output Report settings "
        '
        'Lab_Options
        '
        Me.Lab_Options.AutoSize = True
        Me.Lab_Options.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_Options.ForeColor = System.Drawing.Color.Black
        Me.Lab_Options.Location = New System.Drawing.Point(16, 69)
        Me.Lab_Options.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lab_Options.Name = "Lab_Options"
        Me.Lab_Options.Size = New System.Drawing.Size(238, 17)
        Me.Lab_Options.TabIndex = 581
        Me.Lab_Options.Text = "Optional checks before proceeding -"
        '
        'Lab_OutputType
        '
        Me.Lab_OutputType.AutoSize = True
        Me.Lab_OutputType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_OutputType.ForeColor = System.Drawing.Color.Black
        Me.Lab_OutputType.Location = New System.Drawing.Point(13, 10)
        Me.Lab_OutputType.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lab_OutputType.Name = "Lab_OutputType"
        Me.Lab_OutputType.Size = New System.Drawing.Size(314, 17)
        Me.Lab_OutputType.TabIndex = 581
        Me.Lab_OutputType.Text = "Select a Report to refresh ... (set in code)"
        '
        'Lab_NotApproved
        '
        Me.Lab_NotApproved.AutoSize = True
        Me.Lab_NotApproved.BackColor = System.Drawing.Color.Transparent
        Me.Lab_NotApproved.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_NotApproved.ForeColor = System.Drawing.Color.Red
        Me.Lab_NotApproved.Location = New System.Drawing.Point(671, 114)
        Me.Lab_NotApproved.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lab_NotApproved.Name = "Lab_NotApproved"
        Me.Lab_NotApproved.Size = New System.Drawing.Size(115, 15)
        Me.Lab_NotApproved.TabIndex = 579
        Me.Lab_NotApproved.Text = "♦ Not CJ Approved"
        '
        'Ckb_AddPrefix
        '
        Me.Ckb_AddPrefix.AutoSize = True
        Me.Ckb_AddPrefix.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ckb_AddPrefix.ForeColor = System.Drawing.Color.DarkBlue
        Me.Ckb_AddPrefix.Location = New System.Drawing.Point(279, 194)
        Me.Ckb_AddPrefix.Margin = New System.Windows.Forms.Padding(4)
        Me.Ckb_AddPrefix.Name = "Ckb_AddPrefix"
        Me.Ckb_AddPrefix.Size = New System.Drawing.Size(195, 19)
        Me.Ckb_AddPrefix.TabIndex = 577
        Me.Ckb_AddPrefix.Text = "Show more info for each pilot -"
        Me.Ckb_AddPrefix.UseVisualStyleBackColor = True
        '
        'Pan_Options
        '
        Me.Pan_Options.Controls.Add(Me.Rad_PsortBC)
        Me.Pan_Options.Controls.Add(Me.Rad_PsortPnum)
        Me.Pan_Options.Controls.Add(Me.Rad_PsortFO)
        Me.Pan_Options.Location = New System.Drawing.Point(291, 212)
        Me.Pan_Options.Margin = New System.Windows.Forms.Padding(4)
        Me.Pan_Options.Name = "Pan_Options"
        Me.Pan_Options.Size = New System.Drawing.Size(191, 82)
        Me.Pan_Options.TabIndex = 576
        '
        'Rad_PsortBC
        '
        Me.Rad_PsortBC.AutoSize = True
        Me.Rad_PsortBC.Location = New System.Drawing.Point(7, 55)
        Me.Rad_PsortBC.Margin = New System.Windows.Forms.Padding(4)
        Me.Rad_PsortBC.Name = "Rad_PsortBC"
        Me.Rad_PsortBC.Size = New System.Drawing.Size(151, 20)
        Me.Rad_PsortBC.TabIndex = 579
        Me.Rad_PsortBC.TabStop = True
        Me.Rad_PsortBC.Text = "Score Sheet ident №"
        Me.Rad_PsortBC.UseVisualStyleBackColor = True
        '
        'Rad_PsortPnum
        '
        Me.Rad_PsortPnum.AutoSize = True
        Me.Rad_PsortPnum.Location = New System.Drawing.Point(7, 31)
        Me.Rad_PsortPnum.Margin = New System.Windows.Forms.Padding(4)
        Me.Rad_PsortPnum.Name = "Rad_PsortPnum"
        Me.Rad_PsortPnum.Size = New System.Drawing.Size(143, 20)
        Me.Rad_PsortPnum.TabIndex = 578
        Me.Rad_PsortPnum.TabStop = True
        Me.Rad_PsortPnum.Text = "DRARATIA Pilot number"
        Me.Rad_PsortPnum.UseVisualStyleBackColor = True
        '
        'Rad_PsortFO
        '
        Me.Rad_PsortFO.AutoSize = True
        Me.Rad_PsortFO.Location = New System.Drawing.Point(7, 6)
        Me.Rad_PsortFO.Margin = New System.Windows.Forms.Padding(4)
        Me.Rad_PsortFO.Name = "Rad_PsortFO"
        Me.Rad_PsortFO.Size = New System.Drawing.Size(101, 20)
        Me.Rad_PsortFO.TabIndex = 577
        Me.Rad_PsortFO.TabStop = True
        Me.Rad_PsortFO.Text = "Flying Order"
        Me.Rad_PsortFO.UseVisualStyleBackColor = True
        '
        'Lab_Status
        '
        Me.Lab_Status.AutoSize = True
        Me.Lab_Status.BackColor = System.Drawing.Color.Transparent
        Me.Lab_Status.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lab_Status.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_Status.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_Status.Location = New System.Drawing.Point(663, 39)
        Me.Lab_Status.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lab_Status.Name = "Lab_Status"
        Me.Lab_Status.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lab_Status.Size = New System.Drawing.Size(41, 15)
        Me.Lab_Status.TabIndex = 575
        Me.Lab_Status.Text = "Status"
        Me.Lab_Status.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HdrStrip_Select
        '
        Me.HdrStrip_Select.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HdrStrip_Select.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HdrStrip_Select.ForeColor = System.Drawing.Color.White
        Me.HdrStrip_Select.Location = New System.Drawing.Point(0, 0)
        Me.HdrStrip_Select.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.HdrStrip_Select.Name = "HdrStrip_Select"
        Me.HdrStrip_Select.Size = New System.Drawing.Size(828, 28)
        Me.HdrStrip_Select.TabIndex = 545
        Me.HdrStrip_Select.Text = "   Select the sequence, then select the Pilot:"
        Me.HdrStrip_Select.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label5.Location = New System.Drawing.Point(507, 148)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(174, 15)
        Me.Label5.TabIndex = 54
        Me.Label5.Text = "Show on output Check-Sheets:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(276, 38)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 17)
        Me.Label3.TabIndex = 566
        Me.Label3.Text = "Sequence"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.DimGray
        Me.Label7.Location = New System.Drawing.Point(315, 114)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(16, 17)
        Me.Label7.TabIndex = 566
        Me.Label7.Text = ">"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.DimGray
        Me.Label6.Location = New System.Drawing.Point(253, 66)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(16, 17)
        Me.Label6.TabIndex = 566
        Me.Label6.Text = ">"
        '
        'Frm_PilotToMark
        '
        Me.AcceptButton = Me.Btn_MakeSheet
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(851, 412)
        Me.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Controls.Add(Me.Lab_Msgs)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.Pan_Info)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 29)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_PilotToMark"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text = "  Select a Sequence to enter Pilots Marks and update the Results to Print or Web"
        CType(Me.Pbx_Lock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pbx1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pan_PicAndFlagPTM.ResumeLayout(False)
        Me.Pan_PicAndFlagPTM.PerformLayout()
        CType(Me.Pbx_PilotPTM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pbx_TeamPTM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Pan_Info.ResumeLayout(False)
        Me.Pan_Info.PerformLayout()
        Me.Pan_PrintAndWeb.ResumeLayout(False)
        Me.Pan_PrintAndWeb.PerformLayout()
        Me.Pan_Options.ResumeLayout(False)
        Me.Pan_Options.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub


End Class
