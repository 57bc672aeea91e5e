Partial Public Class Frm_WebContestTeamReport
    Inherits System.Windows.Forms.Form

    'Layout of the web results form: the controls its code names, in menus, panels and timers.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.UtilitiesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Designer = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Photo = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Locking = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Defaults = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStrip_Flags = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_ScoreAdjustment = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_ShowFPScriteria = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_ScoreSheets = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_PilotPhotos = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_PenaltyDetails = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_RefreshPages = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_HeldScoreSheetList = New System.Windows.Forms.ToolStripMenuItem()
        Me.OutputToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Preview = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_AutoUpload = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_Upload = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Explore = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_ReportStatus = New System.Windows.Forms.ToolStripMenuItem()
        Me.LogsAndHelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FairPlayProcessLogsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Info = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_WebSys = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CtxMenu_OutputPreview = New System.Windows.Forms.ToolStripMenuItem()
        Me.CtxMenu_OutputUpload = New System.Windows.Forms.ToolStripMenuItem()
        Me.CtxMenu_UploadManager = New System.Windows.Forms.ToolStripMenuItem()
        Me.Ctx_Explore = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItemResultsReportDesigner = New System.Windows.Forms.ToolStripMenuItem()
        Me.Ctx_PhotoManager = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Ctx_SeqLocking = New System.Windows.Forms.ToolStripMenuItem()
        Me.Ctx_SeqsLinked = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.UserOptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpSystemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Ctx_MenuWebSystemOverview = New System.Windows.Forms.ToolStripMenuItem()
        Me.OutputList = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Output_Preview = New System.Windows.Forms.ToolStripMenuItem()
        Me.Output_Upload = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Output_FtpManager = New System.Windows.Forms.ToolStripMenuItem()
        Me.Output_Explore = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.Output_CheckLinked = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.SaveList = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Menu_SaveStay = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_SaveExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTip2 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Timer_LockMsg = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_NoAutoUpload = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_CheckChanges = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_DropList = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_ComboChanged = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_WarmUp = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_NoFlyOrder = New System.Windows.Forms.Timer(Me.components)
        Me.HdrStrip_1 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Combo_Reports = New System.Windows.Forms.ComboBox()
        Me.Btn_RptInfo = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Rad_RepSortNum = New System.Windows.Forms.RadioButton()
        Me.Rad_RepSortAlph = New System.Windows.Forms.RadioButton()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Lab_WebStoreFolder = New System.Windows.Forms.Label()
        Me.Btn_BrowseContRep = New System.Windows.Forms.Button()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Chk_RunContestResults = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Txt_ContRepTitle = New System.Windows.Forms.TextBox()
        Me.Btn_MainInsert = New System.Windows.Forms.Button()
        Me.Lab_MainSeqFileName = New System.Windows.Forms.Label()
        Me.Lab_ContWebFilename = New System.Windows.Forms.Label()
        Me.Chk_RunTeamResults = New System.Windows.Forms.CheckBox()
        Me.Lab_TeamResults = New System.Windows.Forms.Label()
        Me.Lab_TeamRepTitle = New System.Windows.Forms.Label()
        Me.Txt_TeamRepTitle = New System.Windows.Forms.TextBox()
        Me.Btn_TeamInsert = New System.Windows.Forms.Button()
        Me.Lab_TeamWebFileName = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Txt_TeamMemNo = New System.Windows.Forms.TextBox()
        Me.Chk_FullTeamSize = New System.Windows.Forms.CheckBox()
        Me.Chk_ProvFinal = New System.Windows.Forms.CheckBox()
        Me.Chk_JudgeAnalysis = New System.Windows.Forms.CheckBox()
        Me.Chk_ShowHide = New System.Windows.Forms.CheckBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Rad_HcWithin = New System.Windows.Forms.RadioButton()
        Me.Rad_HcBelow = New System.Windows.Forms.RadioButton()
        Me.Rad_HcExcluded = New System.Windows.Forms.RadioButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Rad_DisqAsText = New System.Windows.Forms.RadioButton()
        Me.Lab_DisqAsText = New System.Windows.Forms.Label()
        Me.Rad_DisqAsBlank = New System.Windows.Forms.RadioButton()
        Me.Rad_DisqExcluded = New System.Windows.Forms.RadioButton()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Rad_IncludeUnmarked = New System.Windows.Forms.RadioButton()
        Me.Rad_ExcludeUnmarked = New System.Windows.Forms.RadioButton()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Pbx_ScoreSheetSize = New System.Windows.Forms.PictureBox()
        Me.Lab_ScoreSheetSize = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Pan_JnrRky = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Lab_JnrRpts = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Lab_SetReport = New System.Windows.Forms.Label()
        Me.Pbx_SetReport1 = New System.Windows.Forms.PictureBox()
        Me.Pbx_SetReport2 = New System.Windows.Forms.PictureBox()
        Me.Lab_PropFPS = New System.Windows.Forms.Label()
        Me.Lab_NoAutoUpload = New System.Windows.Forms.Label()
        Me.Pan_LockUnlockMessage = New System.Windows.Forms.Panel()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Pan_WarmUpMessage = New System.Windows.Forms.Panel()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Pan_NoFlyOrderMsg = New System.Windows.Forms.Panel()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.Lab_NoFO = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Pbx1 = New System.Windows.Forms.PictureBox()
        Me.Btn_WebOut = New System.Windows.Forms.Button()
        Me.Btn_CloseForm = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Size = New System.Drawing.Size(700, 24)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.Controls.Add(Me.MenuStrip1)
        '
        'UtilitiesToolStripMenuItem
        '
        Me.UtilitiesToolStripMenuItem.Name = "UtilitiesToolStripMenuItem"
        Me.UtilitiesToolStripMenuItem.Text = "Utilities"
        Me.MenuStrip1.Items.Add(Me.UtilitiesToolStripMenuItem)
        '
        'Menu_Designer
        '
        Me.Menu_Designer.Name = "Menu_Designer"
        Me.Menu_Designer.Text = "Results Reports Designer ..."
        Me.UtilitiesToolStripMenuItem.DropDownItems.Add(Me.Menu_Designer)
        '
        'Menu_Photo
        '
        Me.Menu_Photo.Name = "Menu_Photo"
        Me.Menu_Photo.Text = "Pilot Photo Manager ..."
        Me.UtilitiesToolStripMenuItem.DropDownItems.Add(Me.Menu_Photo)
        '
        'Menu_Locking
        '
        Me.Menu_Locking.Name = "Menu_Locking"
        Me.Menu_Locking.Text = "Sequence Locking ..."
        Me.UtilitiesToolStripMenuItem.DropDownItems.Add(Me.Menu_Locking)
        '
        'Menu_Defaults
        '
        Me.Menu_Defaults.Name = "Menu_Defaults"
        Me.Menu_Defaults.Text = "User Options ..."
        Me.UtilitiesToolStripMenuItem.DropDownItems.Add(Me.Menu_Defaults)
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.UtilitiesToolStripMenuItem.DropDownItems.Add(Me.ToolStripSeparator6)
        '
        'ToolStrip_Flags
        '
        Me.ToolStrip_Flags.Name = "ToolStrip_Flags"
        Me.ToolStrip_Flags.Text = "National Flags On/Off"
        Me.UtilitiesToolStripMenuItem.DropDownItems.Add(Me.ToolStrip_Flags)
        '
        'ToolStrip_ScoreAdjustment
        '
        Me.ToolStrip_ScoreAdjustment.Name = "ToolStrip_ScoreAdjustment"
        Me.ToolStrip_ScoreAdjustment.Text = "Score Adjustment Factors ..."
        Me.UtilitiesToolStripMenuItem.DropDownItems.Add(Me.ToolStrip_ScoreAdjustment)
        '
        'ToolStrip_ShowFPScriteria
        '
        Me.ToolStrip_ShowFPScriteria.Name = "ToolStrip_ShowFPScriteria"
        Me.ToolStrip_ShowFPScriteria.Text = "FairPlay criteria ..."
        Me.UtilitiesToolStripMenuItem.DropDownItems.Add(Me.ToolStrip_ShowFPScriteria)
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.UtilitiesToolStripMenuItem.DropDownItems.Add(Me.ToolStripSeparator10)
        '
        'Menu_ScoreSheets
        '
        Me.Menu_ScoreSheets.Name = "Menu_ScoreSheets"
        Me.Menu_ScoreSheets.Text = "Pilots web Score Sheets"
        Me.UtilitiesToolStripMenuItem.DropDownItems.Add(Me.Menu_ScoreSheets)
        '
        'Menu_PilotPhotos
        '
        Me.Menu_PilotPhotos.Name = "Menu_PilotPhotos"
        Me.Menu_PilotPhotos.Text = "Photos On Score Sheets"
        Me.UtilitiesToolStripMenuItem.DropDownItems.Add(Me.Menu_PilotPhotos)
        '
        'Menu_PenaltyDetails
        '
        Me.Menu_PenaltyDetails.Name = "Menu_PenaltyDetails"
        Me.Menu_PenaltyDetails.Text = "Penalty details On Score Sheets"
        Me.UtilitiesToolStripMenuItem.DropDownItems.Add(Me.Menu_PenaltyDetails)
        '
        'Menu_RefreshPages
        '
        Me.Menu_RefreshPages.Name = "Menu_RefreshPages"
        Me.Menu_RefreshPages.Text = "Results pages refresh"
        Me.UtilitiesToolStripMenuItem.DropDownItems.Add(Me.Menu_RefreshPages)
        '
        'Menu_HeldScoreSheetList
        '
        Me.Menu_HeldScoreSheetList.Name = "Menu_HeldScoreSheetList"
        Me.Menu_HeldScoreSheetList.Text = "Held Score Sheets list ..."
        Me.UtilitiesToolStripMenuItem.DropDownItems.Add(Me.Menu_HeldScoreSheetList)
        '
        'OutputToolStripMenuItem
        '
        Me.OutputToolStripMenuItem.Name = "OutputToolStripMenuItem"
        Me.OutputToolStripMenuItem.Text = "Output"
        Me.MenuStrip1.Items.Add(Me.OutputToolStripMenuItem)
        '
        'Menu_Preview
        '
        Me.Menu_Preview.Name = "Menu_Preview"
        Me.Menu_Preview.Text = "Create web files and Display in Browser"
        Me.OutputToolStripMenuItem.DropDownItems.Add(Me.Menu_Preview)
        '
        'Menu_AutoUpload
        '
        Me.Menu_AutoUpload.Name = "Menu_AutoUpload"
        Me.Menu_AutoUpload.Text = "Create web files and Upload"
        Me.OutputToolStripMenuItem.DropDownItems.Add(Me.Menu_AutoUpload)
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.OutputToolStripMenuItem.DropDownItems.Add(Me.ToolStripSeparator8)
        '
        'Menu_Upload
        '
        Me.Menu_Upload.Name = "Menu_Upload"
        Me.Menu_Upload.Text = "Upload Manager ..."
        Me.OutputToolStripMenuItem.DropDownItems.Add(Me.Menu_Upload)
        '
        'Menu_Explore
        '
        Me.Menu_Explore.Name = "Menu_Explore"
        Me.Menu_Explore.Text = "Explore web files ..."
        Me.OutputToolStripMenuItem.DropDownItems.Add(Me.Menu_Explore)
        '
        'Menu_ReportStatus
        '
        Me.Menu_ReportStatus.Name = "Menu_ReportStatus"
        Me.Menu_ReportStatus.Text = "Report status ..."
        Me.OutputToolStripMenuItem.DropDownItems.Add(Me.Menu_ReportStatus)
        '
        'LogsAndHelpToolStripMenuItem
        '
        Me.LogsAndHelpToolStripMenuItem.Name = "LogsAndHelpToolStripMenuItem"
        Me.LogsAndHelpToolStripMenuItem.Text = "Logs and Help"
        Me.MenuStrip1.Items.Add(Me.LogsAndHelpToolStripMenuItem)
        '
        'FairPlayProcessLogsToolStripMenuItem
        '
        Me.FairPlayProcessLogsToolStripMenuItem.Name = "FairPlayProcessLogsToolStripMenuItem"
        Me.FairPlayProcessLogsToolStripMenuItem.Text = "FairPlay process logs ..."
        Me.LogsAndHelpToolStripMenuItem.DropDownItems.Add(Me.FairPlayProcessLogsToolStripMenuItem)
        '
        'Menu_Info
        '
        Me.Menu_Info.Name = "Menu_Info"
        Me.Menu_Info.Text = "Help ..."
        Me.LogsAndHelpToolStripMenuItem.DropDownItems.Add(Me.Menu_Info)
        '
        'Menu_WebSys
        '
        Me.Menu_WebSys.Name = "Menu_WebSys"
        Me.Menu_WebSys.Text = "Web system overview ..."
        Me.LogsAndHelpToolStripMenuItem.DropDownItems.Add(Me.Menu_WebSys)
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        '
        'CtxMenu_OutputPreview
        '
        Me.CtxMenu_OutputPreview.Name = "CtxMenu_OutputPreview"
        Me.CtxMenu_OutputPreview.Text = "Create web files and Display in Browser"
        Me.ContextMenuStrip1.Items.Add(Me.CtxMenu_OutputPreview)
        '
        'CtxMenu_OutputUpload
        '
        Me.CtxMenu_OutputUpload.Name = "CtxMenu_OutputUpload"
        Me.CtxMenu_OutputUpload.Text = "Create web files and Upload"
        Me.ContextMenuStrip1.Items.Add(Me.CtxMenu_OutputUpload)
        '
        'CtxMenu_UploadManager
        '
        Me.CtxMenu_UploadManager.Name = "CtxMenu_UploadManager"
        Me.CtxMenu_UploadManager.Text = "Upload Manager ..."
        Me.ContextMenuStrip1.Items.Add(Me.CtxMenu_UploadManager)
        '
        'Ctx_Explore
        '
        Me.Ctx_Explore.Name = "Ctx_Explore"
        Me.Ctx_Explore.Text = "Explore web files ..."
        Me.ContextMenuStrip1.Items.Add(Me.Ctx_Explore)
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ContextMenuStrip1.Items.Add(Me.ToolStripSeparator3)
        '
        'ToolStripMenuItemResultsReportDesigner
        '
        Me.ToolStripMenuItemResultsReportDesigner.Name = "ToolStripMenuItemResultsReportDesigner"
        Me.ToolStripMenuItemResultsReportDesigner.Text = "Results Reports Designer ..."
        Me.ContextMenuStrip1.Items.Add(Me.ToolStripMenuItemResultsReportDesigner)
        '
        'Ctx_PhotoManager
        '
        Me.Ctx_PhotoManager.Name = "Ctx_PhotoManager"
        Me.Ctx_PhotoManager.Text = "Pilot Photo Manager ..."
        Me.ContextMenuStrip1.Items.Add(Me.Ctx_PhotoManager)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Text = "Pilot Photos ..."
        Me.ContextMenuStrip1.Items.Add(Me.ToolStripMenuItem1)
        '
        'Ctx_SeqLocking
        '
        Me.Ctx_SeqLocking.Name = "Ctx_SeqLocking"
        Me.Ctx_SeqLocking.Text = "Sequence Locking ..."
        Me.ContextMenuStrip1.Items.Add(Me.Ctx_SeqLocking)
        '
        'Ctx_SeqsLinked
        '
        Me.Ctx_SeqsLinked.Name = "Ctx_SeqsLinked"
        Me.Ctx_SeqsLinked.Text = "Report status ..."
        Me.ContextMenuStrip1.Items.Add(Me.Ctx_SeqsLinked)
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ContextMenuStrip1.Items.Add(Me.ToolStripSeparator4)
        '
        'UserOptionsToolStripMenuItem
        '
        Me.UserOptionsToolStripMenuItem.Name = "UserOptionsToolStripMenuItem"
        Me.UserOptionsToolStripMenuItem.Text = "User Options ..."
        Me.ContextMenuStrip1.Items.Add(Me.UserOptionsToolStripMenuItem)
        '
        'HelpSystemToolStripMenuItem
        '
        Me.HelpSystemToolStripMenuItem.Name = "HelpSystemToolStripMenuItem"
        Me.HelpSystemToolStripMenuItem.Text = "Help ..."
        Me.ContextMenuStrip1.Items.Add(Me.HelpSystemToolStripMenuItem)
        '
        'Ctx_MenuWebSystemOverview
        '
        Me.Ctx_MenuWebSystemOverview.Name = "Ctx_MenuWebSystemOverview"
        Me.Ctx_MenuWebSystemOverview.Text = "Web system overview ..."
        Me.ContextMenuStrip1.Items.Add(Me.Ctx_MenuWebSystemOverview)
        '
        'OutputList
        '
        Me.OutputList.Name = "OutputList"
        '
        'Output_Preview
        '
        Me.Output_Preview.Name = "Output_Preview"
        Me.Output_Preview.Text = "Create web files and Display in Browser"
        Me.OutputList.Items.Add(Me.Output_Preview)
        '
        'Output_Upload
        '
        Me.Output_Upload.Name = "Output_Upload"
        Me.Output_Upload.Text = "Create web files and Upload"
        Me.OutputList.Items.Add(Me.Output_Upload)
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.OutputList.Items.Add(Me.ToolStripSeparator1)
        '
        'Output_FtpManager
        '
        Me.Output_FtpManager.Name = "Output_FtpManager"
        Me.Output_FtpManager.Text = "Upload Manager ..."
        Me.OutputList.Items.Add(Me.Output_FtpManager)
        '
        'Output_Explore
        '
        Me.Output_Explore.Name = "Output_Explore"
        Me.Output_Explore.Text = "Explore web files ..."
        Me.OutputList.Items.Add(Me.Output_Explore)
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.OutputList.Items.Add(Me.ToolStripSeparator5)
        '
        'Output_CheckLinked
        '
        Me.Output_CheckLinked.Name = "Output_CheckLinked"
        Me.Output_CheckLinked.Text = "Report status ..."
        Me.OutputList.Items.Add(Me.Output_CheckLinked)
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.OutputList.Items.Add(Me.ToolStripSeparator7)
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.OutputList.Items.Add(Me.ToolStripSeparator9)
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.OutputList.Items.Add(Me.ToolStripSeparator2)
        '
        'SaveList
        '
        Me.SaveList.Name = "SaveList"
        '
        'Menu_SaveStay
        '
        Me.Menu_SaveStay.Name = "Menu_SaveStay"
        Me.Menu_SaveStay.Text = "Save changes And Stay"
        Me.SaveList.Items.Add(Me.Menu_SaveStay)
        '
        'Menu_SaveExit
        '
        Me.Menu_SaveExit.Name = "Menu_SaveExit"
        Me.Menu_SaveExit.Text = "Save changes And Exit"
        Me.SaveList.Items.Add(Me.Menu_SaveExit)
        '
        'ToolTip1
        '
        '
        'ToolTip2
        '
        '
        'Timer_LockMsg
        '
        '
        'Timer_NoAutoUpload
        '
        '
        'Timer_CheckChanges
        '
        '
        'Timer_DropList
        '
        '
        'Timer_ComboChanged
        '
        '
        'Timer_WarmUp
        '
        '
        'Timer_NoFlyOrder
        '
        '
        'HdrStrip_1
        '
        Me.HdrStrip_1.Location = New System.Drawing.Point(0, 24)
        Me.HdrStrip_1.Size = New System.Drawing.Size(700, 20)
        Me.HdrStrip_1.Name = "HdrStrip_1"
        Me.HdrStrip_1.Text = "Web Contest and Team Results"
        Me.HdrStrip_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Controls.Add(Me.HdrStrip_1)
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 52)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Report"
        Me.Label1.AutoSize = True
        Me.Controls.Add(Me.Label1)
        '
        'Combo_Reports
        '
        Me.Combo_Reports.Location = New System.Drawing.Point(80, 48)
        Me.Combo_Reports.Size = New System.Drawing.Size(420, 21)
        Me.Combo_Reports.Name = "Combo_Reports"
        Me.Combo_Reports.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Controls.Add(Me.Combo_Reports)
        '
        'Btn_RptInfo
        '
        Me.Btn_RptInfo.Location = New System.Drawing.Point(510, 47)
        Me.Btn_RptInfo.Size = New System.Drawing.Size(50, 23)
        Me.Btn_RptInfo.Name = "Btn_RptInfo"
        Me.Btn_RptInfo.Text = "Info"
        Me.Controls.Add(Me.Btn_RptInfo)
        '
        'Panel3
        '
        Me.Panel3.Location = New System.Drawing.Point(570, 44)
        Me.Panel3.Size = New System.Drawing.Size(120, 28)
        Me.Panel3.Name = "Panel3"
        Me.Controls.Add(Me.Panel3)
        '
        'Rad_RepSortNum
        '
        Me.Rad_RepSortNum.Location = New System.Drawing.Point(2, 4)
        Me.Rad_RepSortNum.Size = New System.Drawing.Size(55, 20)
        Me.Rad_RepSortNum.Name = "Rad_RepSortNum"
        Me.Rad_RepSortNum.Text = "Num"
        Me.Panel3.Controls.Add(Me.Rad_RepSortNum)
        '
        'Rad_RepSortAlph
        '
        Me.Rad_RepSortAlph.Location = New System.Drawing.Point(60, 4)
        Me.Rad_RepSortAlph.Size = New System.Drawing.Size(55, 20)
        Me.Rad_RepSortAlph.Name = "Rad_RepSortAlph"
        Me.Rad_RepSortAlph.Text = "Alpha"
        Me.Panel3.Controls.Add(Me.Rad_RepSortAlph)
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(12, 82)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "Web Store Folder"
        Me.Label7.AutoSize = True
        Me.Controls.Add(Me.Label7)
        '
        'Lab_WebStoreFolder
        '
        Me.Lab_WebStoreFolder.Location = New System.Drawing.Point(120, 82)
        Me.Lab_WebStoreFolder.Size = New System.Drawing.Size(470, 18)
        Me.Lab_WebStoreFolder.Name = "Lab_WebStoreFolder"
        Me.Lab_WebStoreFolder.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.Lab_WebStoreFolder)
        '
        'Btn_BrowseContRep
        '
        Me.Btn_BrowseContRep.Location = New System.Drawing.Point(600, 78)
        Me.Btn_BrowseContRep.Size = New System.Drawing.Size(90, 23)
        Me.Btn_BrowseContRep.Name = "Btn_BrowseContRep"
        Me.Btn_BrowseContRep.Text = "Browse ..."
        Me.Controls.Add(Me.Btn_BrowseContRep)
        '
        'Panel6
        '
        Me.Panel6.Location = New System.Drawing.Point(12, 106)
        Me.Panel6.Size = New System.Drawing.Size(676, 120)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.Panel6)
        '
        'Chk_RunContestResults
        '
        Me.Chk_RunContestResults.Location = New System.Drawing.Point(6, 6)
        Me.Chk_RunContestResults.Size = New System.Drawing.Size(150, 20)
        Me.Chk_RunContestResults.Name = "Chk_RunContestResults"
        Me.Chk_RunContestResults.Text = "Contest results"
        Me.Panel6.Controls.Add(Me.Chk_RunContestResults)
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(6, 32)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "Title"
        Me.Label5.AutoSize = True
        Me.Panel6.Controls.Add(Me.Label5)
        '
        'Txt_ContRepTitle
        '
        Me.Txt_ContRepTitle.Location = New System.Drawing.Point(60, 30)
        Me.Txt_ContRepTitle.Size = New System.Drawing.Size(520, 20)
        Me.Txt_ContRepTitle.Name = "Txt_ContRepTitle"
        Me.Panel6.Controls.Add(Me.Txt_ContRepTitle)
        '
        'Btn_MainInsert
        '
        Me.Btn_MainInsert.Location = New System.Drawing.Point(590, 28)
        Me.Btn_MainInsert.Size = New System.Drawing.Size(70, 23)
        Me.Btn_MainInsert.Name = "Btn_MainInsert"
        Me.Btn_MainInsert.Text = "Insert"
        Me.Panel6.Controls.Add(Me.Btn_MainInsert)
        '
        'Lab_MainSeqFileName
        '
        Me.Lab_MainSeqFileName.Location = New System.Drawing.Point(6, 56)
        Me.Lab_MainSeqFileName.Name = "Lab_MainSeqFileName"
        Me.Lab_MainSeqFileName.Text = "File"
        Me.Lab_MainSeqFileName.AutoSize = True
        Me.Panel6.Controls.Add(Me.Lab_MainSeqFileName)
        '
        'Lab_ContWebFilename
        '
        Me.Lab_ContWebFilename.Location = New System.Drawing.Point(60, 56)
        Me.Lab_ContWebFilename.Size = New System.Drawing.Size(520, 16)
        Me.Lab_ContWebFilename.Name = "Lab_ContWebFilename"
        Me.Panel6.Controls.Add(Me.Lab_ContWebFilename)
        '
        'Chk_RunTeamResults
        '
        Me.Chk_RunTeamResults.Location = New System.Drawing.Point(6, 76)
        Me.Chk_RunTeamResults.Size = New System.Drawing.Size(150, 20)
        Me.Chk_RunTeamResults.Name = "Chk_RunTeamResults"
        Me.Chk_RunTeamResults.Text = "Team results"
        Me.Panel6.Controls.Add(Me.Chk_RunTeamResults)
        '
        'Lab_TeamResults
        '
        Me.Lab_TeamResults.Location = New System.Drawing.Point(160, 78)
        Me.Lab_TeamResults.Name = "Lab_TeamResults"
        Me.Lab_TeamResults.Text = "Team"
        Me.Lab_TeamResults.AutoSize = True
        Me.Panel6.Controls.Add(Me.Lab_TeamResults)
        '
        'Lab_TeamRepTitle
        '
        Me.Lab_TeamRepTitle.Location = New System.Drawing.Point(230, 78)
        Me.Lab_TeamRepTitle.Name = "Lab_TeamRepTitle"
        Me.Lab_TeamRepTitle.Text = "Title"
        Me.Lab_TeamRepTitle.AutoSize = True
        Me.Panel6.Controls.Add(Me.Lab_TeamRepTitle)
        '
        'Txt_TeamRepTitle
        '
        Me.Txt_TeamRepTitle.Location = New System.Drawing.Point(270, 76)
        Me.Txt_TeamRepTitle.Size = New System.Drawing.Size(310, 20)
        Me.Txt_TeamRepTitle.Name = "Txt_TeamRepTitle"
        Me.Panel6.Controls.Add(Me.Txt_TeamRepTitle)
        '
        'Btn_TeamInsert
        '
        Me.Btn_TeamInsert.Location = New System.Drawing.Point(590, 74)
        Me.Btn_TeamInsert.Size = New System.Drawing.Size(70, 23)
        Me.Btn_TeamInsert.Name = "Btn_TeamInsert"
        Me.Btn_TeamInsert.Text = "Insert"
        Me.Panel6.Controls.Add(Me.Btn_TeamInsert)
        '
        'Lab_TeamWebFileName
        '
        Me.Lab_TeamWebFileName.Location = New System.Drawing.Point(60, 100)
        Me.Lab_TeamWebFileName.Size = New System.Drawing.Size(520, 16)
        Me.Lab_TeamWebFileName.Name = "Lab_TeamWebFileName"
        Me.Panel6.Controls.Add(Me.Lab_TeamWebFileName)
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(12, 236)
        Me.Label10.Name = "Label10"
        Me.Label10.Text = "Team size"
        Me.Label10.AutoSize = True
        Me.Controls.Add(Me.Label10)
        '
        'Txt_TeamMemNo
        '
        Me.Txt_TeamMemNo.Location = New System.Drawing.Point(80, 232)
        Me.Txt_TeamMemNo.Size = New System.Drawing.Size(30, 20)
        Me.Txt_TeamMemNo.Name = "Txt_TeamMemNo"
        Me.Controls.Add(Me.Txt_TeamMemNo)
        '
        'Chk_FullTeamSize
        '
        Me.Chk_FullTeamSize.Location = New System.Drawing.Point(120, 232)
        Me.Chk_FullTeamSize.Size = New System.Drawing.Size(160, 20)
        Me.Chk_FullTeamSize.Name = "Chk_FullTeamSize"
        Me.Chk_FullTeamSize.Text = "Full size teams only"
        Me.Controls.Add(Me.Chk_FullTeamSize)
        '
        'Chk_ProvFinal
        '
        Me.Chk_ProvFinal.Location = New System.Drawing.Point(290, 232)
        Me.Chk_ProvFinal.Size = New System.Drawing.Size(100, 20)
        Me.Chk_ProvFinal.Name = "Chk_ProvFinal"
        Me.Chk_ProvFinal.Text = "Provisional"
        Me.Controls.Add(Me.Chk_ProvFinal)
        '
        'Chk_JudgeAnalysis
        '
        Me.Chk_JudgeAnalysis.Location = New System.Drawing.Point(400, 232)
        Me.Chk_JudgeAnalysis.Size = New System.Drawing.Size(120, 20)
        Me.Chk_JudgeAnalysis.Name = "Chk_JudgeAnalysis"
        Me.Chk_JudgeAnalysis.Text = "Judge analysis"
        Me.Controls.Add(Me.Chk_JudgeAnalysis)
        '
        'Chk_ShowHide
        '
        Me.Chk_ShowHide.Location = New System.Drawing.Point(590, 232)
        Me.Chk_ShowHide.Size = New System.Drawing.Size(98, 90)
        Me.Chk_ShowHide.Name = "Chk_ShowHide"
        Me.Chk_ShowHide.Appearance = System.Windows.Forms.Appearance.Button
        Me.Controls.Add(Me.Chk_ShowHide)
        '
        'Panel1
        '
        Me.Panel1.Location = New System.Drawing.Point(12, 262)
        Me.Panel1.Size = New System.Drawing.Size(180, 90)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.Panel1)
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(4, 2)
        Me.Label18.Name = "Label18"
        Me.Label18.Text = "Higher class pilots"
        Me.Label18.AutoSize = True
        Me.Panel1.Controls.Add(Me.Label18)
        '
        'Rad_HcWithin
        '
        Me.Rad_HcWithin.Location = New System.Drawing.Point(6, 20)
        Me.Rad_HcWithin.Size = New System.Drawing.Size(160, 20)
        Me.Rad_HcWithin.Name = "Rad_HcWithin"
        Me.Rad_HcWithin.Text = "Ranked within"
        Me.Panel1.Controls.Add(Me.Rad_HcWithin)
        '
        'Rad_HcBelow
        '
        Me.Rad_HcBelow.Location = New System.Drawing.Point(6, 42)
        Me.Rad_HcBelow.Size = New System.Drawing.Size(160, 20)
        Me.Rad_HcBelow.Name = "Rad_HcBelow"
        Me.Rad_HcBelow.Text = "Ranked below"
        Me.Panel1.Controls.Add(Me.Rad_HcBelow)
        '
        'Rad_HcExcluded
        '
        Me.Rad_HcExcluded.Location = New System.Drawing.Point(6, 64)
        Me.Rad_HcExcluded.Size = New System.Drawing.Size(160, 20)
        Me.Rad_HcExcluded.Name = "Rad_HcExcluded"
        Me.Rad_HcExcluded.Text = "Excluded"
        Me.Panel1.Controls.Add(Me.Rad_HcExcluded)
        '
        'Panel2
        '
        Me.Panel2.Location = New System.Drawing.Point(200, 262)
        Me.Panel2.Size = New System.Drawing.Size(180, 90)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.Panel2)
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(4, 2)
        Me.Label19.Name = "Label19"
        Me.Label19.Text = "Disqualified"
        Me.Label19.AutoSize = True
        Me.Panel2.Controls.Add(Me.Label19)
        '
        'Rad_DisqAsText
        '
        Me.Rad_DisqAsText.Location = New System.Drawing.Point(6, 20)
        Me.Rad_DisqAsText.Size = New System.Drawing.Size(20, 20)
        Me.Rad_DisqAsText.Name = "Rad_DisqAsText"
        Me.Panel2.Controls.Add(Me.Rad_DisqAsText)
        '
        'Lab_DisqAsText
        '
        Me.Lab_DisqAsText.Location = New System.Drawing.Point(26, 23)
        Me.Lab_DisqAsText.Name = "Lab_DisqAsText"
        Me.Lab_DisqAsText.Text = "Shown as Disq."
        Me.Lab_DisqAsText.AutoSize = True
        Me.Panel2.Controls.Add(Me.Lab_DisqAsText)
        '
        'Rad_DisqAsBlank
        '
        Me.Rad_DisqAsBlank.Location = New System.Drawing.Point(6, 42)
        Me.Rad_DisqAsBlank.Size = New System.Drawing.Size(160, 20)
        Me.Rad_DisqAsBlank.Name = "Rad_DisqAsBlank"
        Me.Rad_DisqAsBlank.Text = "Shown blank"
        Me.Panel2.Controls.Add(Me.Rad_DisqAsBlank)
        '
        'Rad_DisqExcluded
        '
        Me.Rad_DisqExcluded.Location = New System.Drawing.Point(6, 64)
        Me.Rad_DisqExcluded.Size = New System.Drawing.Size(160, 20)
        Me.Rad_DisqExcluded.Name = "Rad_DisqExcluded"
        Me.Rad_DisqExcluded.Text = "Excluded"
        Me.Panel2.Controls.Add(Me.Rad_DisqExcluded)
        '
        'Panel4
        '
        Me.Panel4.Location = New System.Drawing.Point(388, 262)
        Me.Panel4.Size = New System.Drawing.Size(190, 90)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.Panel4)
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(4, 2)
        Me.Label20.Name = "Label20"
        Me.Label20.Text = "Pilots without marks"
        Me.Label20.AutoSize = True
        Me.Panel4.Controls.Add(Me.Label20)
        '
        'Rad_IncludeUnmarked
        '
        Me.Rad_IncludeUnmarked.Location = New System.Drawing.Point(6, 20)
        Me.Rad_IncludeUnmarked.Size = New System.Drawing.Size(160, 20)
        Me.Rad_IncludeUnmarked.Name = "Rad_IncludeUnmarked"
        Me.Rad_IncludeUnmarked.Text = "Included"
        Me.Panel4.Controls.Add(Me.Rad_IncludeUnmarked)
        '
        'Rad_ExcludeUnmarked
        '
        Me.Rad_ExcludeUnmarked.Location = New System.Drawing.Point(6, 42)
        Me.Rad_ExcludeUnmarked.Size = New System.Drawing.Size(160, 20)
        Me.Rad_ExcludeUnmarked.Name = "Rad_ExcludeUnmarked"
        Me.Rad_ExcludeUnmarked.Text = "Excluded"
        Me.Panel4.Controls.Add(Me.Rad_ExcludeUnmarked)
        '
        'Panel5
        '
        Me.Panel5.Location = New System.Drawing.Point(12, 360)
        Me.Panel5.Size = New System.Drawing.Size(566, 40)
        Me.Panel5.Name = "Panel5"
        Me.Controls.Add(Me.Panel5)
        '
        'Pbx_ScoreSheetSize
        '
        Me.Pbx_ScoreSheetSize.Location = New System.Drawing.Point(2, 2)
        Me.Pbx_ScoreSheetSize.Size = New System.Drawing.Size(16, 16)
        Me.Pbx_ScoreSheetSize.Name = "Pbx_ScoreSheetSize"
        Me.Panel5.Controls.Add(Me.Pbx_ScoreSheetSize)
        '
        'Lab_ScoreSheetSize
        '
        Me.Lab_ScoreSheetSize.Location = New System.Drawing.Point(22, 2)
        Me.Lab_ScoreSheetSize.Name = "Lab_ScoreSheetSize"
        Me.Lab_ScoreSheetSize.AutoSize = True
        Me.Panel5.Controls.Add(Me.Lab_ScoreSheetSize)
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(2, 22)
        Me.Label6.Name = "Label6"
        Me.Label6.AutoSize = True
        Me.Panel5.Controls.Add(Me.Label6)
        '
        'Pan_JnrRky
        '
        Me.Pan_JnrRky.Location = New System.Drawing.Point(305, 312)
        Me.Pan_JnrRky.Size = New System.Drawing.Size(260, 40)
        Me.Pan_JnrRky.Name = "Pan_JnrRky"
        Me.Pan_JnrRky.Visible = False
        Me.Controls.Add(Me.Pan_JnrRky)
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(2, 2)
        Me.PictureBox1.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox1.Name = "PictureBox1"
        Me.Pan_JnrRky.Controls.Add(Me.PictureBox1)
        '
        'Lab_JnrRpts
        '
        Me.Lab_JnrRpts.Location = New System.Drawing.Point(22, 4)
        Me.Lab_JnrRpts.Name = "Lab_JnrRpts"
        Me.Lab_JnrRpts.Text = "Junior / Rookie reports"
        Me.Lab_JnrRpts.AutoSize = True
        Me.Pan_JnrRky.Controls.Add(Me.Lab_JnrRpts)
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(22, 20)
        Me.Label14.Name = "Label14"
        Me.Label14.AutoSize = True
        Me.Pan_JnrRky.Controls.Add(Me.Label14)
        '
        'Panel7
        '
        Me.Panel7.Location = New System.Drawing.Point(12, 404)
        Me.Panel7.Size = New System.Drawing.Size(566, 40)
        Me.Panel7.Name = "Panel7"
        Me.Controls.Add(Me.Panel7)
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(2, 2)
        Me.Label4.Name = "Label4"
        Me.Label4.AutoSize = True
        Me.Panel7.Controls.Add(Me.Label4)
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(2, 20)
        Me.Label8.Name = "Label8"
        Me.Label8.AutoSize = True
        Me.Panel7.Controls.Add(Me.Label8)
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(300, 2)
        Me.Label9.Name = "Label9"
        Me.Label9.AutoSize = True
        Me.Panel7.Controls.Add(Me.Label9)
        '
        'Lab_SetReport
        '
        Me.Lab_SetReport.Location = New System.Drawing.Point(200, 450)
        Me.Lab_SetReport.Name = "Lab_SetReport"
        Me.Lab_SetReport.Text = "Please set the report(s) to make"
        Me.Lab_SetReport.AutoSize = True
        Me.Lab_SetReport.ForeColor = System.Drawing.Color.DarkRed
        Me.Controls.Add(Me.Lab_SetReport)
        '
        'Pbx_SetReport1
        '
        Me.Pbx_SetReport1.Location = New System.Drawing.Point(176, 448)
        Me.Pbx_SetReport1.Size = New System.Drawing.Size(16, 16)
        Me.Pbx_SetReport1.Name = "Pbx_SetReport1"
        Me.Controls.Add(Me.Pbx_SetReport1)
        '
        'Pbx_SetReport2
        '
        Me.Pbx_SetReport2.Location = New System.Drawing.Point(400, 448)
        Me.Pbx_SetReport2.Size = New System.Drawing.Size(16, 16)
        Me.Pbx_SetReport2.Name = "Pbx_SetReport2"
        Me.Controls.Add(Me.Pbx_SetReport2)
        '
        'Lab_PropFPS
        '
        Me.Lab_PropFPS.Location = New System.Drawing.Point(12, 450)
        Me.Lab_PropFPS.Name = "Lab_PropFPS"
        Me.Lab_PropFPS.Text = "Processing FairPlay ..."
        Me.Lab_PropFPS.AutoSize = True
        Me.Lab_PropFPS.Visible = False
        Me.Controls.Add(Me.Lab_PropFPS)
        '
        'Lab_NoAutoUpload
        '
        Me.Lab_NoAutoUpload.Location = New System.Drawing.Point(12, 470)
        Me.Lab_NoAutoUpload.Name = "Lab_NoAutoUpload"
        Me.Lab_NoAutoUpload.Text = "No auto upload"
        Me.Lab_NoAutoUpload.AutoSize = True
        Me.Lab_NoAutoUpload.Visible = False
        Me.Controls.Add(Me.Lab_NoAutoUpload)
        '
        'Pan_LockUnlockMessage
        '
        Me.Pan_LockUnlockMessage.Location = New System.Drawing.Point(150, 180)
        Me.Pan_LockUnlockMessage.Size = New System.Drawing.Size(300, 60)
        Me.Pan_LockUnlockMessage.Name = "Pan_LockUnlockMessage"
        Me.Pan_LockUnlockMessage.Visible = False
        Me.Pan_LockUnlockMessage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.Pan_LockUnlockMessage)
        '
        'PictureBox3
        '
        Me.PictureBox3.Location = New System.Drawing.Point(4, 4)
        Me.PictureBox3.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox3.Name = "PictureBox3"
        Me.Pan_LockUnlockMessage.Controls.Add(Me.PictureBox3)
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(40, 10)
        Me.Label12.Name = "Label12"
        Me.Label12.Text = "Some sequences are not locked ..."
        Me.Label12.AutoSize = True
        Me.Pan_LockUnlockMessage.Controls.Add(Me.Label12)
        '
        'Pan_WarmUpMessage
        '
        Me.Pan_WarmUpMessage.Location = New System.Drawing.Point(150, 250)
        Me.Pan_WarmUpMessage.Size = New System.Drawing.Size(300, 60)
        Me.Pan_WarmUpMessage.Name = "Pan_WarmUpMessage"
        Me.Pan_WarmUpMessage.Visible = False
        Me.Pan_WarmUpMessage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.Pan_WarmUpMessage)
        '
        'PictureBox2
        '
        Me.PictureBox2.Location = New System.Drawing.Point(4, 4)
        Me.PictureBox2.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox2.Name = "PictureBox2"
        Me.Pan_WarmUpMessage.Controls.Add(Me.PictureBox2)
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(40, 10)
        Me.Label11.Name = "Label11"
        Me.Label11.Text = "Warm-up pilots are not included ..."
        Me.Label11.AutoSize = True
        Me.Pan_WarmUpMessage.Controls.Add(Me.Label11)
        '
        'Pan_NoFlyOrderMsg
        '
        Me.Pan_NoFlyOrderMsg.Location = New System.Drawing.Point(150, 320)
        Me.Pan_NoFlyOrderMsg.Size = New System.Drawing.Size(300, 60)
        Me.Pan_NoFlyOrderMsg.Name = "Pan_NoFlyOrderMsg"
        Me.Pan_NoFlyOrderMsg.Visible = False
        Me.Pan_NoFlyOrderMsg.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.Pan_NoFlyOrderMsg)
        '
        'PictureBox4
        '
        Me.PictureBox4.Location = New System.Drawing.Point(4, 4)
        Me.PictureBox4.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox4.Name = "PictureBox4"
        Me.Pan_NoFlyOrderMsg.Controls.Add(Me.PictureBox4)
        '
        'Lab_NoFO
        '
        Me.Lab_NoFO.Location = New System.Drawing.Point(40, 4)
        Me.Lab_NoFO.Name = "Lab_NoFO"
        Me.Lab_NoFO.AutoSize = True
        Me.Pan_NoFlyOrderMsg.Controls.Add(Me.Lab_NoFO)
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(12, 490)
        Me.Label13.Name = "Label13"
        Me.Label13.AutoSize = True
        Me.Controls.Add(Me.Label13)
        '
        'Pbx1
        '
        Me.Pbx1.Location = New System.Drawing.Point(660, 490)
        Me.Pbx1.Size = New System.Drawing.Size(16, 16)
        Me.Pbx1.Name = "Pbx1"
        Me.Controls.Add(Me.Pbx1)
        '
        'Btn_WebOut
        '
        Me.Btn_WebOut.Location = New System.Drawing.Point(480, 500)
        Me.Btn_WebOut.Size = New System.Drawing.Size(100, 28)
        Me.Btn_WebOut.Name = "Btn_WebOut"
        Me.Btn_WebOut.Text = "Output"
        Me.Controls.Add(Me.Btn_WebOut)
        '
        'Btn_CloseForm
        '
        Me.Btn_CloseForm.Location = New System.Drawing.Point(590, 500)
        Me.Btn_CloseForm.Size = New System.Drawing.Size(100, 28)
        Me.Btn_CloseForm.Name = "Btn_CloseForm"
        Me.Btn_CloseForm.Text = "Close"
        Me.Controls.Add(Me.Btn_CloseForm)
        '
        'Frm_WebContestTeamReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Honeydew
        Me.ClientSize = New System.Drawing.Size(700, 540)
        Me.ContextMenuStrip = Me.ContextMenuStrip1
        Me.MainMenuStrip = Me.MenuStrip1
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Web Contest and Team Results"
        Me.Name = "Frm_WebContestTeamReport"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

End Class
