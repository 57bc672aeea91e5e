Partial Class Frm_ResultsTeamPrint
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Txt_TeamMemNo As System.Windows.Forms.TextBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStrip_Preview As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip_Print As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip_Defaults As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip_Margins As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip_Help As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip_FPSlogs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Chk_Level As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ToolStrip_Designer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Combo_Reports As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Ctx_SeqLinked As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ToolStripLogo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents UtilitiesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Menu_Designer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Defaults As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OutputToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Preview As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Print As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Textfile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_CSV As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Menu_Logo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Info As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip_Textfile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip_CSV As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStrip_Flags As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Rad_RepSortAlph As System.Windows.Forms.RadioButton
    Friend WithEvents Rad_RepSortNum As System.Windows.Forms.RadioButton
    Public WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Menu_SeqLock As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip_SeqLock As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolStrip_ScoreAdjustment As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents HdrStrip_1 As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Menu_Margins As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OutputList As System.Windows.Forms.ContextMenuStrip

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.Timer_DropList = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_WarmUp = New System.Windows.Forms.Timer(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.OutputList = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ToolStrip_Preview = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_Print = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_PrintDialog = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStrip_Textfile = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_CSV = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStrip_Designer = New System.Windows.Forms.ToolStripMenuItem()
        Me.Ctx_SeqLinked = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_SeqLock = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_ScoreAdjustment = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_FPSlogs = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_ResultInNotepad = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLogo = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_Margins = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_Flags = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_Defaults = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_Help = New System.Windows.Forms.ToolStripMenuItem()
        Me.Output_Check = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.Output_Preview = New System.Windows.Forms.ToolStripMenuItem()
        Me.Output_Print = New System.Windows.Forms.ToolStripMenuItem()
        Me.Output_PrintDialog = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.Output_ASCIItextfile = New System.Windows.Forms.ToolStripMenuItem()
        Me.Output_ExcelCSV = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.OutputToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_ReportInfo = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_Preview = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Print = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_PrintDialog = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_Textfile = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_CSV = New System.Windows.Forms.ToolStripMenuItem()
        Me.UtilitiesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Designer = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_SeqLock = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_HeldScoreSheetList = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_Logo = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Margins = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Highlight = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_Defaults = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Info = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.HdrStrip_1 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Combo_Reports = New System.Windows.Forms.ComboBox()
        Me.Btn_RptInfo = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Rad_RepSortAlph = New System.Windows.Forms.RadioButton()
        Me.Rad_RepSortNum = New System.Windows.Forms.RadioButton()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Txt_TeamMemNo = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Chk_FullTeamSize = New System.Windows.Forms.CheckBox()
        Me.Chk_Level = New System.Windows.Forms.CheckBox()
        Me.Chk_Footer = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Pan_Jnr = New System.Windows.Forms.Panel()
        Me.Lab_JnrRpts = New System.Windows.Forms.Label()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.Btn_Output = New System.Windows.Forms.Button()
        Me.Btn_CloseForm = New System.Windows.Forms.Button()
        Me.Pan_WarmUpMessage = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.SuspendLayout()
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStrip_Preview, Me.ToolStrip_Print, Me.ToolStrip_PrintDialog, Me.ToolStripSeparator12, Me.ToolStrip_Textfile, Me.ToolStrip_CSV, Me.ToolStripSeparator3, Me.ToolStrip_Designer, Me.Ctx_SeqLinked, Me.ToolStrip_SeqLock, Me.ToolStrip_ScoreAdjustment, Me.ToolStrip_FPSlogs, Me.ToolStrip_ResultInNotepad, Me.ToolStripSeparator9, Me.ToolStripLogo, Me.ToolStrip_Margins, Me.ToolStrip_Flags, Me.ToolStrip_Defaults, Me.ToolStrip_Help})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        '
        'OutputList
        '
        Me.OutputList.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Output_Check, Me.ToolStripSeparator10, Me.Output_Preview, Me.Output_Print, Me.Output_PrintDialog, Me.ToolStripSeparator13, Me.Output_ASCIItextfile, Me.Output_ExcelCSV, Me.ToolStripSeparator2, Me.ToolStripSeparator1, Me.ToolStripSeparator7})
        Me.OutputList.Name = "OutputList"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OutputToolStripMenuItem, Me.UtilitiesToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        '
        'ToolStrip_Preview
        '
        Me.ToolStrip_Preview.Name = "ToolStrip_Preview"
        Me.ToolStrip_Preview.Text = "Print preview"
        '
        'ToolStrip_Print
        '
        Me.ToolStrip_Print.Name = "ToolStrip_Print"
        Me.ToolStrip_Print.Text = "Print"
        '
        'ToolStrip_PrintDialog
        '
        Me.ToolStrip_PrintDialog.Name = "ToolStrip_PrintDialog"
        Me.ToolStrip_PrintDialog.Text = "Print with dialog ..."
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        '
        'ToolStrip_Textfile
        '
        Me.ToolStrip_Textfile.Name = "ToolStrip_Textfile"
        Me.ToolStrip_Textfile.Text = "Text file"
        '
        'ToolStrip_CSV
        '
        Me.ToolStrip_CSV.Name = "ToolStrip_CSV"
        Me.ToolStrip_CSV.Text = "CSV file"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        '
        'ToolStrip_Designer
        '
        Me.ToolStrip_Designer.Name = "ToolStrip_Designer"
        Me.ToolStrip_Designer.Text = "Reports designer"
        '
        'Ctx_SeqLinked
        '
        Me.Ctx_SeqLinked.Name = "Ctx_SeqLinked"
        Me.Ctx_SeqLinked.Text = "Linked sequences"
        '
        'ToolStrip_SeqLock
        '
        Me.ToolStrip_SeqLock.Name = "ToolStrip_SeqLock"
        Me.ToolStrip_SeqLock.Text = "Sequence locking"
        '
        'ToolStrip_ScoreAdjustment
        '
        Me.ToolStrip_ScoreAdjustment.Name = "ToolStrip_ScoreAdjustment"
        Me.ToolStrip_ScoreAdjustment.Text = "Score adjustment"
        '
        'ToolStrip_FPSlogs
        '
        Me.ToolStrip_FPSlogs.Name = "ToolStrip_FPSlogs"
        Me.ToolStrip_FPSlogs.Text = "FPS process logs"
        '
        'ToolStrip_ResultInNotepad
        '
        Me.ToolStrip_ResultInNotepad.Name = "ToolStrip_ResultInNotepad"
        Me.ToolStrip_ResultInNotepad.Text = "Notepad calc output off - click to turn on"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        '
        'ToolStripLogo
        '
        Me.ToolStripLogo.Name = "ToolStripLogo"
        Me.ToolStripLogo.Text = "Report logo"
        '
        'ToolStrip_Margins
        '
        Me.ToolStrip_Margins.Name = "ToolStrip_Margins"
        Me.ToolStrip_Margins.Text = "Page size and margins"
        '
        'ToolStrip_Flags
        '
        Me.ToolStrip_Flags.Name = "ToolStrip_Flags"
        Me.ToolStrip_Flags.Text = "Flags"
        '
        'ToolStrip_Defaults
        '
        Me.ToolStrip_Defaults.Name = "ToolStrip_Defaults"
        Me.ToolStrip_Defaults.Text = "User options"
        '
        'ToolStrip_Help
        '
        Me.ToolStrip_Help.Name = "ToolStrip_Help"
        Me.ToolStrip_Help.Text = "Help"
        '
        'Output_Check
        '
        Me.Output_Check.Name = "Output_Check"
        Me.Output_Check.Text = "Check linked sequences"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        '
        'Output_Preview
        '
        Me.Output_Preview.Name = "Output_Preview"
        Me.Output_Preview.Text = "Print preview"
        '
        'Output_Print
        '
        Me.Output_Print.Name = "Output_Print"
        Me.Output_Print.Text = "Print"
        '
        'Output_PrintDialog
        '
        Me.Output_PrintDialog.Name = "Output_PrintDialog"
        Me.Output_PrintDialog.Text = "Print with dialog ..."
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        '
        'Output_ASCIItextfile
        '
        Me.Output_ASCIItextfile.Name = "Output_ASCIItextfile"
        Me.Output_ASCIItextfile.Text = "Text file"
        '
        'Output_ExcelCSV
        '
        Me.Output_ExcelCSV.Name = "Output_ExcelCSV"
        Me.Output_ExcelCSV.Text = "CSV file"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        '
        'OutputToolStripMenuItem
        '
        Me.OutputToolStripMenuItem.Name = "OutputToolStripMenuItem"
        Me.OutputToolStripMenuItem.Text = "Output"
        Me.OutputToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_ReportInfo, Me.ToolStripSeparator11, Me.Menu_Preview, Me.Menu_Print, Me.Menu_PrintDialog, Me.ToolStripSeparator8, Me.Menu_Textfile, Me.Menu_CSV})
        '
        'Menu_ReportInfo
        '
        Me.Menu_ReportInfo.Name = "Menu_ReportInfo"
        Me.Menu_ReportInfo.Text = "Check linked sequences"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        '
        'Menu_Preview
        '
        Me.Menu_Preview.Name = "Menu_Preview"
        Me.Menu_Preview.Text = "Print preview"
        '
        'Menu_Print
        '
        Me.Menu_Print.Name = "Menu_Print"
        Me.Menu_Print.Text = "Print"
        '
        'Menu_PrintDialog
        '
        Me.Menu_PrintDialog.Name = "Menu_PrintDialog"
        Me.Menu_PrintDialog.Text = "Print with dialog ..."
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        '
        'Menu_Textfile
        '
        Me.Menu_Textfile.Name = "Menu_Textfile"
        Me.Menu_Textfile.Text = "Text file"
        '
        'Menu_CSV
        '
        Me.Menu_CSV.Name = "Menu_CSV"
        Me.Menu_CSV.Text = "CSV file"
        '
        'UtilitiesToolStripMenuItem
        '
        Me.UtilitiesToolStripMenuItem.Name = "UtilitiesToolStripMenuItem"
        Me.UtilitiesToolStripMenuItem.Text = "Utilities"
        Me.UtilitiesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_Designer, Me.Menu_SeqLock, Me.Menu_HeldScoreSheetList, Me.ToolStripSeparator5, Me.Menu_Logo, Me.Menu_Margins, Me.Menu_Highlight, Me.ToolStripSeparator6, Me.Menu_Defaults, Me.Menu_Info})
        '
        'Menu_Designer
        '
        Me.Menu_Designer.Name = "Menu_Designer"
        Me.Menu_Designer.Text = "Reports designer"
        '
        'Menu_SeqLock
        '
        Me.Menu_SeqLock.Name = "Menu_SeqLock"
        Me.Menu_SeqLock.Text = "Sequence locking"
        '
        'Menu_HeldScoreSheetList
        '
        Me.Menu_HeldScoreSheetList.Name = "Menu_HeldScoreSheetList"
        Me.Menu_HeldScoreSheetList.Text = "Held score sheets"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        '
        'Menu_Logo
        '
        Me.Menu_Logo.Name = "Menu_Logo"
        Me.Menu_Logo.Text = "Report logo"
        '
        'Menu_Margins
        '
        Me.Menu_Margins.Name = "Menu_Margins"
        Me.Menu_Margins.Text = "Page size and margins"
        '
        'Menu_Highlight
        '
        Me.Menu_Highlight.Name = "Menu_Highlight"
        Me.Menu_Highlight.Text = "Print highlighter"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        '
        'Menu_Defaults
        '
        Me.Menu_Defaults.Name = "Menu_Defaults"
        Me.Menu_Defaults.Text = "User options"
        '
        'Menu_Info
        '
        Me.Menu_Info.Name = "Menu_Info"
        Me.Menu_Info.Text = "Help"
        '
        'Panel1
        '
        Me.Panel1.Location = New System.Drawing.Point(8, 28)
        Me.Panel1.Size = New System.Drawing.Size(404, 74)
        Me.Panel1.Name = "Panel1"
        '
        'HdrStrip_1
        '
        Me.HdrStrip_1.AutoSize = False
        Me.HdrStrip_1.Location = New System.Drawing.Point(0, 0)
        Me.HdrStrip_1.Text = "Team results"
        Me.HdrStrip_1.Size = New System.Drawing.Size(404, 16)
        Me.HdrStrip_1.BackColor = System.Drawing.Color.SteelBlue
        Me.HdrStrip_1.ForeColor = System.Drawing.Color.White
        Me.HdrStrip_1.Name = "HdrStrip_1"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(4, 24)
        Me.Label6.Text = "Report:"
        Me.Label6.Name = "Label6"
        '
        'Combo_Reports
        '
        Me.Combo_Reports.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_Reports.Location = New System.Drawing.Point(54, 20)
        Me.Combo_Reports.Size = New System.Drawing.Size(280, 21)
        Me.Combo_Reports.Name = "Combo_Reports"
        '
        'Btn_RptInfo
        '
        Me.Btn_RptInfo.Location = New System.Drawing.Point(340, 19)
        Me.Btn_RptInfo.Size = New System.Drawing.Size(60, 23)
        Me.Btn_RptInfo.Text = "Info ..."
        Me.Btn_RptInfo.Name = "Btn_RptInfo"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(4, 50)
        Me.Label7.Text = "Sort:"
        Me.Label7.Name = "Label7"
        '
        'Rad_RepSortAlph
        '
        Me.Rad_RepSortAlph.AutoSize = True
        Me.Rad_RepSortAlph.Location = New System.Drawing.Point(54, 48)
        Me.Rad_RepSortAlph.Text = "Alphabetic"
        Me.Rad_RepSortAlph.Name = "Rad_RepSortAlph"
        '
        'Rad_RepSortNum
        '
        Me.Rad_RepSortNum.AutoSize = True
        Me.Rad_RepSortNum.Location = New System.Drawing.Point(150, 48)
        Me.Rad_RepSortNum.Text = "Numeric"
        Me.Rad_RepSortNum.Name = "Rad_RepSortNum"
        '
        'Panel3
        '
        Me.Panel3.Location = New System.Drawing.Point(0, 72)
        Me.Panel3.Size = New System.Drawing.Size(404, 1)
        Me.Panel3.BackColor = System.Drawing.Color.Silver
        Me.Panel3.Name = "Panel3"
        '
        'Panel4
        '
        Me.Panel4.Location = New System.Drawing.Point(8, 106)
        Me.Panel4.Size = New System.Drawing.Size(404, 120)
        Me.Panel4.Name = "Panel4"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(4, 4)
        Me.Label1.Text = "Team scoring:"
        Me.Label1.Name = "Label1"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(24, 26)
        Me.Label3.Text = "Best"
        Me.Label3.Name = "Label3"
        '
        'Txt_TeamMemNo
        '
        Me.Txt_TeamMemNo.Location = New System.Drawing.Point(60, 23)
        Me.Txt_TeamMemNo.Size = New System.Drawing.Size(30, 20)
        Me.Txt_TeamMemNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Txt_TeamMemNo.Name = "Txt_TeamMemNo"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(96, 26)
        Me.Label4.Text = "pilots' results count for each team"
        Me.Label4.Name = "Label4"
        '
        'Chk_FullTeamSize
        '
        Me.Chk_FullTeamSize.AutoSize = True
        Me.Chk_FullTeamSize.Location = New System.Drawing.Point(24, 50)
        Me.Chk_FullTeamSize.Text = "Full teams only"
        Me.Chk_FullTeamSize.Name = "Chk_FullTeamSize"
        '
        'Chk_Level
        '
        Me.Chk_Level.AutoSize = True
        Me.Chk_Level.Location = New System.Drawing.Point(24, 72)
        Me.Chk_Level.Text = "Show the pilots' levels"
        Me.Chk_Level.Name = "Chk_Level"
        '
        'Chk_Footer
        '
        Me.Chk_Footer.AutoSize = True
        Me.Chk_Footer.Location = New System.Drawing.Point(24, 94)
        Me.Chk_Footer.Text = "Footer"
        Me.Chk_Footer.Name = "Chk_Footer"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(220, 50)
        Me.Label5.Text = ""
        Me.Label5.Name = "Label5"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(220, 72)
        Me.Label2.Text = ""
        Me.Label2.Name = "Label2"
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(380, 4)
        Me.PictureBox1.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Name = "PictureBox1"
        '
        'Pan_Jnr
        '
        Me.Pan_Jnr.Location = New System.Drawing.Point(8, 230)
        Me.Pan_Jnr.Size = New System.Drawing.Size(404, 30)
        Me.Pan_Jnr.Visible = False
        Me.Pan_Jnr.Name = "Pan_Jnr"
        '
        'Lab_JnrRpts
        '
        Me.Lab_JnrRpts.AutoSize = True
        Me.Lab_JnrRpts.Location = New System.Drawing.Point(26, 8)
        Me.Lab_JnrRpts.Text = "This report ranks Junior / Rookie pilots only"
        Me.Lab_JnrRpts.Name = "Lab_JnrRpts"
        '
        'PictureBox4
        '
        Me.PictureBox4.Location = New System.Drawing.Point(4, 7)
        Me.PictureBox4.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox4.TabStop = False
        Me.PictureBox4.Name = "PictureBox4"
        '
        'Btn_Output
        '
        Me.Btn_Output.Location = New System.Drawing.Point(12, 270)
        Me.Btn_Output.Size = New System.Drawing.Size(100, 24)
        Me.Btn_Output.Text = "Output ..."
        Me.Btn_Output.Name = "Btn_Output"
        '
        'Btn_CloseForm
        '
        Me.Btn_CloseForm.Location = New System.Drawing.Point(332, 270)
        Me.Btn_CloseForm.Size = New System.Drawing.Size(80, 24)
        Me.Btn_CloseForm.Text = "Close"
        Me.Btn_CloseForm.Name = "Btn_CloseForm"
        '
        'Pan_WarmUpMessage
        '
        Me.Pan_WarmUpMessage.Location = New System.Drawing.Point(60, 120)
        Me.Pan_WarmUpMessage.Size = New System.Drawing.Size(300, 60)
        Me.Pan_WarmUpMessage.Visible = False
        Me.Pan_WarmUpMessage.BackColor = System.Drawing.Color.LightYellow
        Me.Pan_WarmUpMessage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pan_WarmUpMessage.Name = "Pan_WarmUpMessage"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(30, 20)
        Me.Label11.Text = "Only the selected gender is included in this report"
        Me.Label11.Name = "Label11"
        '
        'PictureBox2
        '
        Me.PictureBox2.Location = New System.Drawing.Point(8, 20)
        Me.PictureBox2.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox2.TabStop = False
        Me.PictureBox2.Name = "PictureBox2"
        Me.Panel1.Controls.Add(Me.HdrStrip_1)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Combo_Reports)
        Me.Panel1.Controls.Add(Me.Btn_RptInfo)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Rad_RepSortAlph)
        Me.Panel1.Controls.Add(Me.Rad_RepSortNum)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel4.Controls.Add(Me.Label1)
        Me.Panel4.Controls.Add(Me.Label3)
        Me.Panel4.Controls.Add(Me.Txt_TeamMemNo)
        Me.Panel4.Controls.Add(Me.Label4)
        Me.Panel4.Controls.Add(Me.Chk_FullTeamSize)
        Me.Panel4.Controls.Add(Me.Chk_Level)
        Me.Panel4.Controls.Add(Me.Chk_Footer)
        Me.Panel4.Controls.Add(Me.Label5)
        Me.Panel4.Controls.Add(Me.Label2)
        Me.Panel4.Controls.Add(Me.PictureBox1)
        Me.Pan_Jnr.Controls.Add(Me.Lab_JnrRpts)
        Me.Pan_Jnr.Controls.Add(Me.PictureBox4)
        Me.Pan_WarmUpMessage.Controls.Add(Me.Label11)
        Me.Pan_WarmUpMessage.Controls.Add(Me.PictureBox2)
        '
        'Frm_ResultsTeamPrint
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Honeydew
        Me.ClientSize = New System.Drawing.Size(420, 302)
        Me.ContextMenuStrip = Me.ContextMenuStrip1
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.Text = "Team results"
        Me.Controls.Add(Me.Pan_WarmUpMessage)
        Me.Controls.Add(Me.Btn_CloseForm)
        Me.Controls.Add(Me.Btn_Output)
        Me.Controls.Add(Me.Pan_Jnr)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Frm_ResultsTeamPrint"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
