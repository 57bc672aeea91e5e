Partial Friend Class Frm_ResultsReportPrint
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PrintDialogResults = New System.Windows.Forms.PrintDialog()
        Me.Print_ResultsReport = New System.Drawing.Printing.PrintDocument()
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog()
        Me.Timer_Repeats = New System.Windows.Forms.Timer(Me.components)
        Me.Print_RankProgReport = New System.Drawing.Printing.PrintDocument()
        Me.PrintDialogRepeats = New System.Windows.Forms.PrintDialog()
        Me.Timer_DropList = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_WarmUp = New System.Windows.Forms.Timer(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.OutputList = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ToolStrip_Preview = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_Print = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_PrintDialog = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenu_Textfile = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenu_ExcelFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStrip_Designer = New System.Windows.Forms.ToolStripMenuItem()
        Me.CtxMenu_LinkedSequences = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_SeqLock = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_ScoreAdjustment = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStrip_RankTrack = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_ShowFPScriteria = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_FPSlogs = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_CreateFPSgrades = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_ResultInNotepad = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.Ctx_PhotoManager = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenu_LogoPrinting = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_Margins = New System.Windows.Forms.ToolStripMenuItem()
        Me.Toolstrip_Highlight = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_Flags = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.UserOptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpSystemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OutputCheck = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.OutputPreview = New System.Windows.Forms.ToolStripMenuItem()
        Me.Output_Print = New System.Windows.Forms.ToolStripMenuItem()
        Me.Output_PrintDialog = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.OutputText = New System.Windows.Forms.ToolStripMenuItem()
        Me.OutputCSV = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.OutputToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_OutputCheck = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_Preview = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Print = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_PrintDialog = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_Textfile = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_CSV = New System.Windows.Forms.ToolStripMenuItem()
        Me.UtilitiesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Designer = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_SeqLock = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_HeldScoreSheetList = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Photo = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Logo = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Margins = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Highlight = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_Defaults = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Info = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel_Top = New System.Windows.Forms.Panel()
        Me.HdrStrip_1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Combo_Reports = New System.Windows.Forms.ComboBox()
        Me.Btn_RptInfo = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Rad_RepSortAlph = New System.Windows.Forms.RadioButton()
        Me.Rad_RepSortNum = New System.Windows.Forms.RadioButton()
        Me.Lab_FPS2status = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel_Normal = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Rad_TxtOnly = New System.Windows.Forms.RadioButton()
        Me.Pbx_TxtOnly = New System.Windows.Forms.PictureBox()
        Me.Rad_PhotoTxt = New System.Windows.Forms.RadioButton()
        Me.Pbx_PhotoTxt = New System.Windows.Forms.PictureBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Rad_HcWithin = New System.Windows.Forms.RadioButton()
        Me.Rad_HcBelow = New System.Windows.Forms.RadioButton()
        Me.Rad_HcExcluded = New System.Windows.Forms.RadioButton()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Rad_DisqAsText = New System.Windows.Forms.RadioButton()
        Me.Lab_DisqAsText = New System.Windows.Forms.Label()
        Me.Rad_DisqAsBlank = New System.Windows.Forms.RadioButton()
        Me.Rad_DisqExcluded = New System.Windows.Forms.RadioButton()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Rad_IncludeUnmarked = New System.Windows.Forms.RadioButton()
        Me.Rad_ExcludeUnmarked = New System.Windows.Forms.RadioButton()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Chk_ProvFinal = New System.Windows.Forms.CheckBox()
        Me.Chk_Footer = New System.Windows.Forms.CheckBox()
        Me.Chk_Signature = New System.Windows.Forms.CheckBox()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Panel_RankTracker = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Lab_FOinfo = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Txt_MinPilots = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Txt_MaxPilots = New System.Windows.Forms.TextBox()
        Me.Lab_Ranked = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Chk_Text = New System.Windows.Forms.CheckBox()
        Me.Chk_Graphic = New System.Windows.Forms.CheckBox()
        Me.Chk_Scores = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Pan_JoinCover = New System.Windows.Forms.Panel()
        Me.Panel_Output = New System.Windows.Forms.Panel()
        Me.Btn_Output = New System.Windows.Forms.Button()
        Me.Btn_CloseForm = New System.Windows.Forms.Button()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Pan_WarmUpMessage = New System.Windows.Forms.Panel()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.SuspendLayout()
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStrip_Preview, Me.ToolStrip_Print, Me.ToolStrip_PrintDialog, Me.ToolStripSeparator1, Me.ToolStripMenu_Textfile, Me.ToolStripMenu_ExcelFile, Me.ToolStripSeparator3, Me.ToolStrip_Designer, Me.CtxMenu_LinkedSequences, Me.ToolStrip_SeqLock, Me.ToolStrip_ScoreAdjustment, Me.ToolStripSeparator8, Me.ToolStrip_RankTrack, Me.ToolStrip_ShowFPScriteria, Me.ToolStrip_FPSlogs, Me.ToolStrip_CreateFPSgrades, Me.ToolStrip_ResultInNotepad, Me.ToolStripSeparator10, Me.Ctx_PhotoManager, Me.ToolStripMenu_LogoPrinting, Me.ToolStrip_Margins, Me.Toolstrip_Highlight, Me.ToolStrip_Flags, Me.ToolStripSeparator9, Me.UserOptionsToolStripMenuItem, Me.HelpSystemToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        '
        'OutputList
        '
        Me.OutputList.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OutputCheck, Me.ToolStripSeparator13, Me.OutputPreview, Me.Output_Print, Me.Output_PrintDialog, Me.ToolStripSeparator2, Me.OutputText, Me.OutputCSV, Me.ToolStripSeparator14, Me.ToolStripSeparator7})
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
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        '
        'ToolStripMenu_Textfile
        '
        Me.ToolStripMenu_Textfile.Name = "ToolStripMenu_Textfile"
        Me.ToolStripMenu_Textfile.Text = "Text file"
        '
        'ToolStripMenu_ExcelFile
        '
        Me.ToolStripMenu_ExcelFile.Name = "ToolStripMenu_ExcelFile"
        Me.ToolStripMenu_ExcelFile.Text = "CSV file"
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
        'CtxMenu_LinkedSequences
        '
        Me.CtxMenu_LinkedSequences.Name = "CtxMenu_LinkedSequences"
        Me.CtxMenu_LinkedSequences.Text = "Linked sequences"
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
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        '
        'ToolStrip_RankTrack
        '
        Me.ToolStrip_RankTrack.Name = "ToolStrip_RankTrack"
        Me.ToolStrip_RankTrack.Text = "Pilot Rank Tracking off - click to turn on"
        '
        'ToolStrip_ShowFPScriteria
        '
        Me.ToolStrip_ShowFPScriteria.Name = "ToolStrip_ShowFPScriteria"
        Me.ToolStrip_ShowFPScriteria.Text = "FPS criteria"
        '
        'ToolStrip_FPSlogs
        '
        Me.ToolStrip_FPSlogs.Name = "ToolStrip_FPSlogs"
        Me.ToolStrip_FPSlogs.Text = "FPS process logs"
        '
        'ToolStrip_CreateFPSgrades
        '
        Me.ToolStrip_CreateFPSgrades.Name = "ToolStrip_CreateFPSgrades"
        Me.ToolStrip_CreateFPSgrades.Text = "Create FPS grades file"
        '
        'ToolStrip_ResultInNotepad
        '
        Me.ToolStrip_ResultInNotepad.Name = "ToolStrip_ResultInNotepad"
        Me.ToolStrip_ResultInNotepad.Text = "Notepad calc output off - click to turn on"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        '
        'Ctx_PhotoManager
        '
        Me.Ctx_PhotoManager.Name = "Ctx_PhotoManager"
        Me.Ctx_PhotoManager.Text = "Photo manager"
        '
        'ToolStripMenu_LogoPrinting
        '
        Me.ToolStripMenu_LogoPrinting.Name = "ToolStripMenu_LogoPrinting"
        Me.ToolStripMenu_LogoPrinting.Text = "Report logo"
        '
        'ToolStrip_Margins
        '
        Me.ToolStrip_Margins.Name = "ToolStrip_Margins"
        Me.ToolStrip_Margins.Text = "Page size and margins"
        '
        'Toolstrip_Highlight
        '
        Me.Toolstrip_Highlight.Name = "Toolstrip_Highlight"
        Me.Toolstrip_Highlight.Text = "Print highlighter"
        '
        'ToolStrip_Flags
        '
        Me.ToolStrip_Flags.Name = "ToolStrip_Flags"
        Me.ToolStrip_Flags.Text = "Flags"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        '
        'UserOptionsToolStripMenuItem
        '
        Me.UserOptionsToolStripMenuItem.Name = "UserOptionsToolStripMenuItem"
        Me.UserOptionsToolStripMenuItem.Text = "User options"
        '
        'HelpSystemToolStripMenuItem
        '
        Me.HelpSystemToolStripMenuItem.Name = "HelpSystemToolStripMenuItem"
        Me.HelpSystemToolStripMenuItem.Text = "Help"
        '
        'OutputCheck
        '
        Me.OutputCheck.Name = "OutputCheck"
        Me.OutputCheck.Text = "Check linked sequences"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        '
        'OutputPreview
        '
        Me.OutputPreview.Name = "OutputPreview"
        Me.OutputPreview.Text = "Print preview"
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
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        '
        'OutputText
        '
        Me.OutputText.Name = "OutputText"
        Me.OutputText.Text = "Text file"
        '
        'OutputCSV
        '
        Me.OutputCSV.Name = "OutputCSV"
        Me.OutputCSV.Text = "CSV file"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        '
        'OutputToolStripMenuItem
        '
        Me.OutputToolStripMenuItem.Name = "OutputToolStripMenuItem"
        Me.OutputToolStripMenuItem.Text = "Output"
        Me.OutputToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_OutputCheck, Me.ToolStripSeparator11, Me.Menu_Preview, Me.Menu_Print, Me.Menu_PrintDialog, Me.ToolStripSeparator5, Me.Menu_Textfile, Me.Menu_CSV})
        '
        'Menu_OutputCheck
        '
        Me.Menu_OutputCheck.Name = "Menu_OutputCheck"
        Me.Menu_OutputCheck.Text = "Check linked sequences"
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
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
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
        Me.UtilitiesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_Designer, Me.Menu_SeqLock, Me.Menu_HeldScoreSheetList, Me.Menu_Photo, Me.Menu_Logo, Me.Menu_Margins, Me.Menu_Highlight, Me.ToolStripSeparator6, Me.Menu_Defaults, Me.Menu_Info})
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
        'Menu_Photo
        '
        Me.Menu_Photo.Name = "Menu_Photo"
        Me.Menu_Photo.Text = "Photo manager"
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
        'Panel_Top
        '
        Me.Panel_Top.Location = New System.Drawing.Point(8, 28)
        Me.Panel_Top.Size = New System.Drawing.Size(414, 74)
        Me.Panel_Top.Name = "Panel_Top"
        '
        'HdrStrip_1
        '
        Me.HdrStrip_1.AutoSize = False
        Me.HdrStrip_1.Location = New System.Drawing.Point(0, 0)
        Me.HdrStrip_1.Text = "Results report"
        Me.HdrStrip_1.Size = New System.Drawing.Size(414, 16)
        Me.HdrStrip_1.BackColor = System.Drawing.Color.SteelBlue
        Me.HdrStrip_1.ForeColor = System.Drawing.Color.White
        Me.HdrStrip_1.Name = "HdrStrip_1"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(4, 24)
        Me.Label2.Text = "Report:"
        Me.Label2.Name = "Label2"
        '
        'Combo_Reports
        '
        Me.Combo_Reports.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_Reports.Location = New System.Drawing.Point(54, 20)
        Me.Combo_Reports.Size = New System.Drawing.Size(290, 21)
        Me.Combo_Reports.Name = "Combo_Reports"
        '
        'Btn_RptInfo
        '
        Me.Btn_RptInfo.Location = New System.Drawing.Point(350, 19)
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
        'Lab_FPS2status
        '
        Me.Lab_FPS2status.AutoSize = True
        Me.Lab_FPS2status.Location = New System.Drawing.Point(350, 48)
        Me.Lab_FPS2status.Text = ""
        Me.Lab_FPS2status.Name = "Lab_FPS2status"
        '
        'Panel3
        '
        Me.Panel3.Location = New System.Drawing.Point(0, 72)
        Me.Panel3.Size = New System.Drawing.Size(414, 1)
        Me.Panel3.BackColor = System.Drawing.Color.Silver
        Me.Panel3.Name = "Panel3"
        '
        'Panel_Normal
        '
        Me.Panel_Normal.Location = New System.Drawing.Point(8, 106)
        Me.Panel_Normal.Size = New System.Drawing.Size(414, 392)
        Me.Panel_Normal.Name = "Panel_Normal"
        '
        'Panel2
        '
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Size = New System.Drawing.Size(414, 68)
        Me.Panel2.Name = "Panel2"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(4, 4)
        Me.Label1.Text = "Output style:"
        Me.Label1.Name = "Label1"
        '
        'Rad_TxtOnly
        '
        Me.Rad_TxtOnly.AutoSize = True
        Me.Rad_TxtOnly.Location = New System.Drawing.Point(24, 22)
        Me.Rad_TxtOnly.Text = "Text only"
        Me.Rad_TxtOnly.Name = "Rad_TxtOnly"
        '
        'Pbx_TxtOnly
        '
        Me.Pbx_TxtOnly.Location = New System.Drawing.Point(4, 22)
        Me.Pbx_TxtOnly.Size = New System.Drawing.Size(16, 16)
        Me.Pbx_TxtOnly.TabStop = False
        Me.Pbx_TxtOnly.Name = "Pbx_TxtOnly"
        '
        'Rad_PhotoTxt
        '
        Me.Rad_PhotoTxt.AutoSize = True
        Me.Rad_PhotoTxt.Location = New System.Drawing.Point(24, 44)
        Me.Rad_PhotoTxt.Text = "Photos and text"
        Me.Rad_PhotoTxt.Name = "Rad_PhotoTxt"
        '
        'Pbx_PhotoTxt
        '
        Me.Pbx_PhotoTxt.Location = New System.Drawing.Point(4, 44)
        Me.Pbx_PhotoTxt.Size = New System.Drawing.Size(16, 16)
        Me.Pbx_PhotoTxt.TabStop = False
        Me.Pbx_PhotoTxt.Name = "Pbx_PhotoTxt"
        '
        'Panel4
        '
        Me.Panel4.Location = New System.Drawing.Point(0, 72)
        Me.Panel4.Size = New System.Drawing.Size(414, 88)
        Me.Panel4.Name = "Panel4"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(4, 4)
        Me.Label3.Text = "Hors concours pilots:"
        Me.Label3.Name = "Label3"
        '
        'Rad_HcWithin
        '
        Me.Rad_HcWithin.AutoSize = True
        Me.Rad_HcWithin.Location = New System.Drawing.Point(24, 22)
        Me.Rad_HcWithin.Text = "Ranked within the results"
        Me.Rad_HcWithin.Name = "Rad_HcWithin"
        '
        'Rad_HcBelow
        '
        Me.Rad_HcBelow.AutoSize = True
        Me.Rad_HcBelow.Location = New System.Drawing.Point(24, 44)
        Me.Rad_HcBelow.Text = "Listed below the ranked pilots"
        Me.Rad_HcBelow.Name = "Rad_HcBelow"
        '
        'Rad_HcExcluded
        '
        Me.Rad_HcExcluded.AutoSize = True
        Me.Rad_HcExcluded.Location = New System.Drawing.Point(24, 66)
        Me.Rad_HcExcluded.Text = "Excluded"
        Me.Rad_HcExcluded.Name = "Rad_HcExcluded"
        '
        'Panel5
        '
        Me.Panel5.Location = New System.Drawing.Point(0, 164)
        Me.Panel5.Size = New System.Drawing.Size(414, 88)
        Me.Panel5.Name = "Panel5"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(4, 4)
        Me.Label4.Text = "Disqualified pilots:"
        Me.Label4.Name = "Label4"
        '
        'Rad_DisqAsText
        '
        Me.Rad_DisqAsText.AutoSize = True
        Me.Rad_DisqAsText.Location = New System.Drawing.Point(24, 22)
        Me.Rad_DisqAsText.Text = "Shown as"
        Me.Rad_DisqAsText.Name = "Rad_DisqAsText"
        '
        'Lab_DisqAsText
        '
        Me.Lab_DisqAsText.AutoSize = True
        Me.Lab_DisqAsText.Location = New System.Drawing.Point(100, 24)
        Me.Lab_DisqAsText.Text = """Disq."""
        Me.Lab_DisqAsText.Name = "Lab_DisqAsText"
        '
        'Rad_DisqAsBlank
        '
        Me.Rad_DisqAsBlank.AutoSize = True
        Me.Rad_DisqAsBlank.Location = New System.Drawing.Point(24, 44)
        Me.Rad_DisqAsBlank.Text = "Shown blank"
        Me.Rad_DisqAsBlank.Name = "Rad_DisqAsBlank"
        '
        'Rad_DisqExcluded
        '
        Me.Rad_DisqExcluded.AutoSize = True
        Me.Rad_DisqExcluded.Location = New System.Drawing.Point(24, 66)
        Me.Rad_DisqExcluded.Text = "Excluded"
        Me.Rad_DisqExcluded.Name = "Rad_DisqExcluded"
        '
        'Panel6
        '
        Me.Panel6.Location = New System.Drawing.Point(0, 256)
        Me.Panel6.Size = New System.Drawing.Size(414, 66)
        Me.Panel6.Name = "Panel6"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(4, 4)
        Me.Label6.Text = "Unmarked pilots:"
        Me.Label6.Name = "Label6"
        '
        'Rad_IncludeUnmarked
        '
        Me.Rad_IncludeUnmarked.AutoSize = True
        Me.Rad_IncludeUnmarked.Location = New System.Drawing.Point(24, 22)
        Me.Rad_IncludeUnmarked.Text = "Included"
        Me.Rad_IncludeUnmarked.Name = "Rad_IncludeUnmarked"
        '
        'Rad_ExcludeUnmarked
        '
        Me.Rad_ExcludeUnmarked.AutoSize = True
        Me.Rad_ExcludeUnmarked.Location = New System.Drawing.Point(24, 44)
        Me.Rad_ExcludeUnmarked.Text = "Excluded"
        Me.Rad_ExcludeUnmarked.Name = "Rad_ExcludeUnmarked"
        '
        'Panel7
        '
        Me.Panel7.Location = New System.Drawing.Point(0, 326)
        Me.Panel7.Size = New System.Drawing.Size(414, 64)
        Me.Panel7.Name = "Panel7"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(4, 4)
        Me.Label9.Text = "Options:"
        Me.Label9.Name = "Label9"
        '
        'Chk_ProvFinal
        '
        Me.Chk_ProvFinal.AutoSize = True
        Me.Chk_ProvFinal.Location = New System.Drawing.Point(24, 22)
        Me.Chk_ProvFinal.Text = "Provisional / Final in the title"
        Me.Chk_ProvFinal.Name = "Chk_ProvFinal"
        '
        'Chk_Footer
        '
        Me.Chk_Footer.AutoSize = True
        Me.Chk_Footer.Location = New System.Drawing.Point(24, 42)
        Me.Chk_Footer.Text = "Footer"
        Me.Chk_Footer.Name = "Chk_Footer"
        '
        'Chk_Signature
        '
        Me.Chk_Signature.AutoSize = True
        Me.Chk_Signature.Location = New System.Drawing.Point(220, 22)
        Me.Chk_Signature.Text = "Signature line"
        Me.Chk_Signature.Name = "Chk_Signature"
        '
        'Panel8
        '
        Me.Panel8.Location = New System.Drawing.Point(0, 70)
        Me.Panel8.Size = New System.Drawing.Size(414, 1)
        Me.Panel8.BackColor = System.Drawing.Color.Silver
        Me.Panel8.Name = "Panel8"
        '
        'Panel9
        '
        Me.Panel9.Location = New System.Drawing.Point(0, 162)
        Me.Panel9.Size = New System.Drawing.Size(414, 1)
        Me.Panel9.BackColor = System.Drawing.Color.Silver
        Me.Panel9.Name = "Panel9"
        '
        'Panel10
        '
        Me.Panel10.Location = New System.Drawing.Point(0, 254)
        Me.Panel10.Size = New System.Drawing.Size(414, 1)
        Me.Panel10.BackColor = System.Drawing.Color.Silver
        Me.Panel10.Name = "Panel10"
        '
        'Panel11
        '
        Me.Panel11.Location = New System.Drawing.Point(0, 324)
        Me.Panel11.Size = New System.Drawing.Size(414, 1)
        Me.Panel11.BackColor = System.Drawing.Color.Silver
        Me.Panel11.Name = "Panel11"
        '
        'Panel_RankTracker
        '
        Me.Panel_RankTracker.Location = New System.Drawing.Point(8, 106)
        Me.Panel_RankTracker.Size = New System.Drawing.Size(414, 230)
        Me.Panel_RankTracker.Visible = False
        Me.Panel_RankTracker.Name = "Panel_RankTracker"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(4, 4)
        Me.Label8.Text = "Pilot rank tracking through the flying order"
        Me.Label8.Name = "Label8"
        '
        'Lab_FOinfo
        '
        Me.Lab_FOinfo.AutoSize = True
        Me.Lab_FOinfo.Location = New System.Drawing.Point(4, 26)
        Me.Lab_FOinfo.Text = ""
        Me.Lab_FOinfo.Name = "Lab_FOinfo"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(4, 54)
        Me.Label11.Text = "From F/O step"
        Me.Label11.Name = "Label11"
        '
        'Txt_MinPilots
        '
        Me.Txt_MinPilots.Location = New System.Drawing.Point(90, 51)
        Me.Txt_MinPilots.Size = New System.Drawing.Size(40, 20)
        Me.Txt_MinPilots.Name = "Txt_MinPilots"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(140, 54)
        Me.Label12.Text = "to"
        Me.Label12.Name = "Label12"
        '
        'Txt_MaxPilots
        '
        Me.Txt_MaxPilots.Location = New System.Drawing.Point(164, 51)
        Me.Txt_MaxPilots.Size = New System.Drawing.Size(40, 20)
        Me.Txt_MaxPilots.Name = "Txt_MaxPilots"
        '
        'Lab_Ranked
        '
        Me.Lab_Ranked.AutoSize = True
        Me.Lab_Ranked.Location = New System.Drawing.Point(220, 54)
        Me.Lab_Ranked.Text = ""
        Me.Lab_Ranked.Name = "Lab_Ranked"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(4, 86)
        Me.Label13.Text = "Reports:"
        Me.Label13.Name = "Label13"
        '
        'Chk_Text
        '
        Me.Chk_Text.AutoSize = True
        Me.Chk_Text.Location = New System.Drawing.Point(24, 106)
        Me.Chk_Text.Text = "Text report"
        Me.Chk_Text.Name = "Chk_Text"
        '
        'Chk_Graphic
        '
        Me.Chk_Graphic.AutoSize = True
        Me.Chk_Graphic.Location = New System.Drawing.Point(24, 128)
        Me.Chk_Graphic.Text = "Rank progress graph"
        Me.Chk_Graphic.Name = "Chk_Graphic"
        '
        'Chk_Scores
        '
        Me.Chk_Scores.AutoSize = True
        Me.Chk_Scores.Location = New System.Drawing.Point(24, 150)
        Me.Chk_Scores.Text = "Score progress graph"
        Me.Chk_Scores.Name = "Chk_Scores"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(4, 180)
        Me.Label5.Text = "Each step recalculates the sequence with the pilots flown so far."
        Me.Label5.Name = "Label5"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(4, 200)
        Me.Label10.Text = ""
        Me.Label10.Name = "Label10"
        '
        'Pan_JoinCover
        '
        Me.Pan_JoinCover.Location = New System.Drawing.Point(6, 500)
        Me.Pan_JoinCover.Size = New System.Drawing.Size(418, 2)
        Me.Pan_JoinCover.Name = "Pan_JoinCover"
        '
        'Panel_Output
        '
        Me.Panel_Output.Location = New System.Drawing.Point(6, 503)
        Me.Panel_Output.Size = New System.Drawing.Size(418, 32)
        Me.Panel_Output.Name = "Panel_Output"
        '
        'Btn_Output
        '
        Me.Btn_Output.Location = New System.Drawing.Point(4, 4)
        Me.Btn_Output.Size = New System.Drawing.Size(100, 24)
        Me.Btn_Output.Text = "Output ..."
        Me.Btn_Output.Name = "Btn_Output"
        '
        'Btn_CloseForm
        '
        Me.Btn_CloseForm.Location = New System.Drawing.Point(330, 4)
        Me.Btn_CloseForm.Size = New System.Drawing.Size(80, 24)
        Me.Btn_CloseForm.Text = "Close"
        Me.Btn_CloseForm.Name = "Btn_CloseForm"
        '
        'Panel17
        '
        Me.Panel17.Location = New System.Drawing.Point(0, 0)
        Me.Panel17.Size = New System.Drawing.Size(418, 1)
        Me.Panel17.BackColor = System.Drawing.Color.Silver
        Me.Panel17.Name = "Panel17"
        '
        'Panel1
        '
        Me.Panel1.Location = New System.Drawing.Point(110, 4)
        Me.Panel1.Size = New System.Drawing.Size(1, 24)
        Me.Panel1.BackColor = System.Drawing.Color.Silver
        Me.Panel1.Name = "Panel1"
        '
        'Pan_WarmUpMessage
        '
        Me.Pan_WarmUpMessage.Location = New System.Drawing.Point(60, 200)
        Me.Pan_WarmUpMessage.Size = New System.Drawing.Size(300, 60)
        Me.Pan_WarmUpMessage.Visible = False
        Me.Pan_WarmUpMessage.BackColor = System.Drawing.Color.LightYellow
        Me.Pan_WarmUpMessage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pan_WarmUpMessage.Name = "Pan_WarmUpMessage"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(30, 20)
        Me.Label14.Text = "Only the selected gender is included in this report"
        Me.Label14.Name = "Label14"
        '
        'PictureBox2
        '
        Me.PictureBox2.Location = New System.Drawing.Point(8, 20)
        Me.PictureBox2.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox2.TabStop = False
        Me.PictureBox2.Name = "PictureBox2"
        Me.Panel_Top.Controls.Add(Me.HdrStrip_1)
        Me.Panel_Top.Controls.Add(Me.Label2)
        Me.Panel_Top.Controls.Add(Me.Combo_Reports)
        Me.Panel_Top.Controls.Add(Me.Btn_RptInfo)
        Me.Panel_Top.Controls.Add(Me.Label7)
        Me.Panel_Top.Controls.Add(Me.Rad_RepSortAlph)
        Me.Panel_Top.Controls.Add(Me.Rad_RepSortNum)
        Me.Panel_Top.Controls.Add(Me.Lab_FPS2status)
        Me.Panel_Top.Controls.Add(Me.Panel3)
        Me.Panel_Normal.Controls.Add(Me.Panel2)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.Rad_TxtOnly)
        Me.Panel2.Controls.Add(Me.Pbx_TxtOnly)
        Me.Panel2.Controls.Add(Me.Rad_PhotoTxt)
        Me.Panel2.Controls.Add(Me.Pbx_PhotoTxt)
        Me.Panel_Normal.Controls.Add(Me.Panel4)
        Me.Panel4.Controls.Add(Me.Label3)
        Me.Panel4.Controls.Add(Me.Rad_HcWithin)
        Me.Panel4.Controls.Add(Me.Rad_HcBelow)
        Me.Panel4.Controls.Add(Me.Rad_HcExcluded)
        Me.Panel_Normal.Controls.Add(Me.Panel5)
        Me.Panel5.Controls.Add(Me.Label4)
        Me.Panel5.Controls.Add(Me.Rad_DisqAsText)
        Me.Panel5.Controls.Add(Me.Lab_DisqAsText)
        Me.Panel5.Controls.Add(Me.Rad_DisqAsBlank)
        Me.Panel5.Controls.Add(Me.Rad_DisqExcluded)
        Me.Panel_Normal.Controls.Add(Me.Panel6)
        Me.Panel6.Controls.Add(Me.Label6)
        Me.Panel6.Controls.Add(Me.Rad_IncludeUnmarked)
        Me.Panel6.Controls.Add(Me.Rad_ExcludeUnmarked)
        Me.Panel_Normal.Controls.Add(Me.Panel7)
        Me.Panel7.Controls.Add(Me.Label9)
        Me.Panel7.Controls.Add(Me.Chk_ProvFinal)
        Me.Panel7.Controls.Add(Me.Chk_Footer)
        Me.Panel7.Controls.Add(Me.Chk_Signature)
        Me.Panel_Normal.Controls.Add(Me.Panel8)
        Me.Panel_Normal.Controls.Add(Me.Panel9)
        Me.Panel_Normal.Controls.Add(Me.Panel10)
        Me.Panel_Normal.Controls.Add(Me.Panel11)
        Me.Panel_RankTracker.Controls.Add(Me.Label8)
        Me.Panel_RankTracker.Controls.Add(Me.Lab_FOinfo)
        Me.Panel_RankTracker.Controls.Add(Me.Label11)
        Me.Panel_RankTracker.Controls.Add(Me.Txt_MinPilots)
        Me.Panel_RankTracker.Controls.Add(Me.Label12)
        Me.Panel_RankTracker.Controls.Add(Me.Txt_MaxPilots)
        Me.Panel_RankTracker.Controls.Add(Me.Lab_Ranked)
        Me.Panel_RankTracker.Controls.Add(Me.Label13)
        Me.Panel_RankTracker.Controls.Add(Me.Chk_Text)
        Me.Panel_RankTracker.Controls.Add(Me.Chk_Graphic)
        Me.Panel_RankTracker.Controls.Add(Me.Chk_Scores)
        Me.Panel_RankTracker.Controls.Add(Me.Label5)
        Me.Panel_RankTracker.Controls.Add(Me.Label10)
        Me.Panel_Output.Controls.Add(Me.Btn_Output)
        Me.Panel_Output.Controls.Add(Me.Btn_CloseForm)
        Me.Panel_Output.Controls.Add(Me.Panel17)
        Me.Panel_Output.Controls.Add(Me.Panel1)
        Me.Pan_WarmUpMessage.Controls.Add(Me.Label14)
        Me.Pan_WarmUpMessage.Controls.Add(Me.PictureBox2)
        '
        'Frm_ResultsReportPrint
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Honeydew
        Me.ClientSize = New System.Drawing.Size(430, 535)
        Me.ContextMenuStrip = Me.ContextMenuStrip1
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.Text = "Results report"
        Me.Controls.Add(Me.Pan_WarmUpMessage)
        Me.Controls.Add(Me.Panel_Output)
        Me.Controls.Add(Me.Pan_JoinCover)
        Me.Controls.Add(Me.Panel_RankTracker)
        Me.Controls.Add(Me.Panel_Normal)
        Me.Controls.Add(Me.Panel_Top)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Frm_ResultsReportPrint"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
