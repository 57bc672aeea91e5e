''' <summary>
''' The main window's layout: the menu bar (File, Sequence, Registration, Marks, Results, Web,
''' Remote, Help), the right-click menu, the contest information labels, the first-time panel and
''' the timers; and the joins of the handlers that carry no Handles clause.
''' </summary>
Partial Friend Class Frm_MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Top-level Remote menu; InitializeComponent gives it four items, each joined to its click
    ''' handler by AddHandler.
    ''' </summary>
    Friend WithEvents menu_remote As ToolStripMenuItem

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip()
        Me.menu_file = New ToolStripMenuItem() : Me.menu_filehandler = New ToolStripMenuItem()
        Me.menu_file_open = New ToolStripMenuItem() : Me.menu_file_examplecontest = New ToolStripMenuItem()
        Me.menu_file_getarchfile = New ToolStripMenuItem() : Me.menu_file_emailcopy = New ToolStripMenuItem()
        Me.menu_file_close = New ToolStripMenuItem() : Me.menu_file_changename = New ToolStripMenuItem()
        Me.menu_file_savecopyas = New ToolStripMenuItem() : Me.menu_file_savebackup = New ToolStripMenuItem()
        Me.menu_file_usersettings = New ToolStripMenuItem() : Me.menu_file_fpscriteria = New ToolStripMenuItem()
        Me.Menu_PrintingAndWeb = New ToolStripMenuItem() : Me.menu_file_kpimpexpfile = New ToolStripMenuItem()
        Me.menu_file_locations = New ToolStripMenuItem() : Me.menu_file_supfilesdefault = New ToolStripMenuItem()
        Me.menu_file_readfirst = New ToolStripMenuItem() : Me.menu_file_scorersguide = New ToolStripMenuItem()
        Me.menu_file_dotnet = New ToolStripMenuItem() : Me.menu_file_exit = New ToolStripMenuItem()
        Me.ToolStripSeparator1 = New ToolStripSeparator() : Me.ToolStripSeparator2 = New ToolStripSeparator()
        Me.ToolStripSeparator3 = New ToolStripSeparator() : Me.ToolStripSeparator4 = New ToolStripSeparator()
        Me.menu_sequence = New ToolStripMenuItem() : Me.menu_sequence_levels = New ToolStripMenuItem()
        Me.menu_sequence_makenew = New ToolStripMenuItem() : Me.menu_sequence_KandP = New ToolStripMenuItem()
        Me.separator7 = New ToolStripSeparator() : Me.menu_sequence_PrintFSS = New ToolStripMenuItem()
        Me.menu_sequence_teams = New ToolStripMenuItem()
        Me.menu_registration = New ToolStripMenuItem() : Me.menu_registration_registerps = New ToolStripMenuItem()
        Me.menu_registration_regjudges = New ToolStripMenuItem() : Me.menu_registration_allocatejudges = New ToolStripMenuItem()
        Me.separator6 = New ToolStripSeparator() : Me.menu_registration_keypersonnel = New ToolStripMenuItem()
        Me.menu_registration_officials = New ToolStripMenuItem() : Me.menu_registration_changename = New ToolStripMenuItem()
        Me.ToolStripSeparator5 = New ToolStripSeparator() : Me.menu_registration_pictures = New ToolStripMenuItem()
        Me.menu_registration_archive_exp = New ToolStripMenuItem() : Me.menu_registration_archive_imp = New ToolStripMenuItem()
        Me.ToolStripSeparator6 = New ToolStripSeparator() : Me.menu_registration_FO_All = New ToolStripMenuItem()
        Me.menu_registration_FO_multiseqs = New ToolStripMenuItem()
        Me.menu_marks = New ToolStripMenuItem() : Me.menu_marks_rawscoresheets = New ToolStripMenuItem()
        Me.menu_marks_rawsheets = New ToolStripMenuItem() : Me.menu_marks_procsheets = New ToolStripMenuItem()
        Me.ToolStripSeparator7 = New ToolStripSeparator() : Me.menu_marks_disqualify = New ToolStripMenuItem()
        Me.menu_marks_keysettings = New ToolStripMenuItem() : Me.menu_marks_SequenceLock = New ToolStripMenuItem()
        Me.menu_results = New ToolStripMenuItem() : Me.menu_results_makenew = New ToolStripMenuItem()
        Me.menu_results_printresults = New ToolStripMenuItem() : Me.menu_results_printteamresults = New ToolStripMenuItem()
        Me.separator8 = New ToolStripSeparator() : Me.menu_results_webresults = New ToolStripMenuItem()
        Me.menu_results_webindexpage = New ToolStripMenuItem() : Me.menu_results_webfilenamesreport = New ToolStripMenuItem()
        Me.menu_results_webseqdiags = New ToolStripMenuItem() : Me.ToolStripSeparator8 = New ToolStripSeparator()
        Me.menu_results_individualjudgeanalysis = New ToolStripMenuItem() : Me.menu_results_overalljudgeanalysis = New ToolStripMenuItem()
        Me.menu_results_penaltiesreport = New ToolStripMenuItem() : Me.ToolStripSeparator9 = New ToolStripSeparator()
        Me.menu_results_processlogs = New ToolStripMenuItem() : Me.menu_results_ReportLogo = New ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New ToolStripMenuItem() : Me.menu_web_uploadfiles = New ToolStripMenuItem()
        Me.menu_web_explorer = New ToolStripMenuItem() : Me.menu_web_ftpcredentials = New ToolStripMenuItem()
        Me.menu_remote = New ToolStripMenuItem() : Me.menu_remote_URIsetup = New ToolStripMenuItem()
        Me.menu_remote_sendpackages = New ToolStripMenuItem() : Me.menu_remote_enterdata = New ToolStripMenuItem()
        Me.menu_remote_sendresultsfile = New ToolStripMenuItem()
        Me.menu_help = New ToolStripMenuItem() : Me.menu_help_helpsystem = New ToolStripMenuItem()
        Me.menu_help_developmentlog = New ToolStripMenuItem() : Me.menu_help_PrintedOutput = New ToolStripMenuItem()
        Me.ToolStripSeparator10 = New ToolStripSeparator() : Me.menu_help_checkACROwebsite = New ToolStripMenuItem()
        Me.menu_help_acroarchive = New ToolStripMenuItem() : Me.menu_help_getadvice = New ToolStripMenuItem()
        Me.menu_help_RemoteTabletSystem = New ToolStripMenuItem() : Me.ToolStripSeparator11 = New ToolStripSeparator()
        Me.menu_help_civaresults = New ToolStripMenuItem() : Me.menu_help_civanews = New ToolStripMenuItem()
        Me.ToolStripSeparator12 = New ToolStripSeparator() : Me.menu_help_checkupdate = New ToolStripMenuItem()
        Me.menu_help_about = New ToolStripMenuItem() : Me.menu_version5 = New ToolStripMenuItem()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Ctx_HelpSystem = New ToolStripMenuItem() : Me.Ctx_AltHelpSystem = New ToolStripMenuItem()
        Me.Ctx_DataMap = New ToolStripMenuItem() : Me.ToolStripSeparator19 = New ToolStripSeparator()
        Me.Ctx_OpenInNotepad = New ToolStripMenuItem() : Me.Ctx_savebackup = New ToolStripMenuItem()
        Me.Ctx_processlogs = New ToolStripMenuItem() : Me.ToolStripSeparator20 = New ToolStripSeparator()
        Me.Ctx_v4editor = New ToolStripMenuItem() : Me.Ctx_IACfileGenerator = New ToolStripMenuItem()
        Me.ToolStripSeparator23 = New ToolStripSeparator() : Me.Ctx_KfactorsEditor = New ToolStripMenuItem()
        Me.Lab_Status = New Label() : Me.Lab_ACROver = New Label() : Me.Lab_UpdateCheck = New Label()
        Me.Label1 = New Label() : Me.Label2 = New Label() : Me.Label3 = New Label() : Me.Label4 = New Label()
        Me.Label5 = New Label() : Me.Label6 = New Label() : Me.Label7 = New Label() : Me.Label8 = New Label()
        Me.Label9 = New Label() : Me.Label10 = New Label() : Me.Label11 = New Label() : Me.LblFltDirector = New Label()
        Me.TextFilename = New Label() : Me.TextEventName = New Label() : Me.TextAirfield = New Label()
        Me.TextMainTrophy = New Label() : Me.TextDateRange = New Label() : Me.TextClubName = New Label()
        Me.TextSponsors = New Label() : Me.TextCD = New Label() : Me.TextCJ = New Label() : Me.TextSD = New Label()
        Me.TextFD = New Label() : Me.TextPilotsEntered = New Label()
        Me.Pan_FirstTimeInfo = New Panel() : Me.Label35 = New Label() : Me.Btn_Close1stTimeInfo = New Button()
        Me.CloseDownTimer = New System.Windows.Forms.Timer(Me.components)
        Me.Ctx_Timer = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.MainMenu1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.Pan_FirstTimeInfo.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.Items.AddRange(New ToolStripItem() {Me.menu_file, Me.menu_sequence, Me.menu_registration,
            Me.menu_marks, Me.menu_results, Me.ToolStripMenuItem1, Me.menu_remote, Me.menu_help, Me.menu_version5})
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.Size = New System.Drawing.Size(760, 24)
        Me.MainMenu1.TabIndex = 0
        '
        'menu_file: items 0 to 4 come before the recent files list, which is inserted at index 5
        '
        Me.menu_file.DropDownItems.AddRange(New ToolStripItem() {Me.menu_filehandler, Me.menu_file_open,
            Me.menu_file_examplecontest, Me.menu_file_getarchfile, Me.menu_file_emailcopy, Me.ToolStripSeparator1,
            Me.menu_file_close, Me.menu_file_changename, Me.menu_file_savecopyas, Me.menu_file_savebackup,
            Me.ToolStripSeparator2, Me.menu_file_usersettings, Me.menu_file_fpscriteria, Me.Menu_PrintingAndWeb,
            Me.menu_file_kpimpexpfile, Me.menu_file_locations, Me.menu_file_supfilesdefault, Me.ToolStripSeparator3,
            Me.menu_file_readfirst, Me.menu_file_scorersguide, Me.menu_file_dotnet, Me.ToolStripSeparator4,
            Me.menu_file_exit})
        SetMenuItem(Me.menu_file, "menu_file", "&File")
        SetMenuItem(Me.menu_filehandler, "menu_filehandler", "Start a new contest file")
        SetMenuItem(Me.menu_file_open, "menu_file_open", "Open a contest file ...   (Ctrl+O)")
        SetMenuItem(Me.menu_file_examplecontest, "menu_file_examplecontest", "Open the DRARATIA v5 example contest file")
        SetMenuItem(Me.menu_file_getarchfile, "menu_file_getarchfile", "Get a contest file from the online archive")
        SetMenuItem(Me.menu_file_emailcopy, "menu_file_emailcopy", "Open or create EMAIL attachments prior to hard copy printing")
        SetMenuItem(Me.menu_file_close, "menu_file_close", "Close this contest file")
        SetMenuItem(Me.menu_file_changename, "menu_file_changename", "Change the contest name and details")
        SetMenuItem(Me.menu_file_savecopyas, "menu_file_savecopyas", "Save a copy of this contest file as ...")
        SetMenuItem(Me.menu_file_savebackup, "menu_file_savebackup", "Save a backup of this contest file")
        SetMenuItem(Me.menu_file_usersettings, "menu_file_usersettings", "Contest settings")
        SetMenuItem(Me.menu_file_fpscriteria, "menu_file_fpscriteria", "FairPlay criteria")
        SetMenuItem(Me.Menu_PrintingAndWeb, "Menu_PrintingAndWeb", "Printing and web output formats")
        SetMenuItem(Me.menu_file_kpimpexpfile, "menu_file_kpimpexpfile", "K-factors and penalties library file")
        SetMenuItem(Me.menu_file_locations, "menu_file_locations", "DRARATIA contest file locations")
        SetMenuItem(Me.menu_file_supfilesdefault, "menu_file_supfilesdefault", "Restore the default support files")
        SetMenuItem(Me.menu_file_readfirst, "menu_file_readfirst", "Read this first")
        SetMenuItem(Me.menu_file_scorersguide, "menu_file_scorersguide", "Scorer's basic guide")
        SetMenuItem(Me.menu_file_dotnet, "menu_file_dotnet", "Microsoft .NET Framework")
        SetMenuItem(Me.menu_file_exit, "menu_file_exit", "Exit")
        '
        'menu_sequence
        '
        Me.menu_sequence.DropDownItems.AddRange(New ToolStripItem() {Me.menu_sequence_levels, Me.menu_sequence_makenew,
            Me.menu_sequence_KandP, Me.separator7, Me.menu_sequence_PrintFSS, Me.menu_sequence_teams})
        SetMenuItem(Me.menu_sequence, "menu_sequence", "&Sequence")
        SetMenuItem(Me.menu_sequence_levels, "menu_sequence_levels", "Level and category settings")
        SetMenuItem(Me.menu_sequence_makenew, "menu_sequence_makenew", "Make or change sequences")
        SetMenuItem(Me.menu_sequence_KandP, "menu_sequence_KandP", "K-factors and penalties")
        SetMenuItem(Me.menu_sequence_PrintFSS, "menu_sequence_PrintFSS", "Flight summary sheets")
        SetMenuItem(Me.menu_sequence_teams, "menu_sequence_teams", "Teams and national flags")
        '
        'menu_registration
        '
        Me.menu_registration.DropDownItems.AddRange(New ToolStripItem() {Me.menu_registration_registerps,
            Me.menu_registration_regjudges, Me.menu_registration_allocatejudges, Me.separator6,
            Me.menu_registration_keypersonnel, Me.menu_registration_officials, Me.menu_registration_changename,
            Me.ToolStripSeparator5, Me.menu_registration_pictures, Me.menu_registration_archive_exp,
            Me.menu_registration_archive_imp, Me.ToolStripSeparator6, Me.menu_registration_FO_All,
            Me.menu_registration_FO_multiseqs})
        SetMenuItem(Me.menu_registration, "menu_registration", "&Registration")
        SetMenuItem(Me.menu_registration_registerps, "menu_registration_registerps", "Register pilots")
        SetMenuItem(Me.menu_registration_regjudges, "menu_registration_regjudges", "Register judges and assistants")
        SetMenuItem(Me.menu_registration_allocatejudges, "menu_registration_allocatejudges", "Allocate judges to panels")
        SetMenuItem(Me.menu_registration_keypersonnel, "menu_registration_keypersonnel", "Key personnel")
        SetMenuItem(Me.menu_registration_officials, "menu_registration_officials", "Jury and officials")
        SetMenuItem(Me.menu_registration_changename, "menu_registration_changename", "Change the contest name and details")
        SetMenuItem(Me.menu_registration_pictures, "menu_registration_pictures", "Pilot photos")
        SetMenuItem(Me.menu_registration_archive_exp, "menu_registration_archive_exp", "Export photos to the archive")
        SetMenuItem(Me.menu_registration_archive_imp, "menu_registration_archive_imp", "Import photos from the archive")
        SetMenuItem(Me.menu_registration_FO_All, "menu_registration_FO_All", "Flying orders - all sequences")
        SetMenuItem(Me.menu_registration_FO_multiseqs, "menu_registration_FO_multiseqs", "Flying orders - mixed level groups")
        '
        'menu_marks
        '
        Me.menu_marks.DropDownItems.AddRange(New ToolStripItem() {Me.menu_marks_rawscoresheets, Me.menu_marks_rawsheets,
            Me.menu_marks_procsheets, Me.ToolStripSeparator7, Me.menu_marks_disqualify, Me.menu_marks_keysettings,
            Me.menu_marks_SequenceLock})
        SetMenuItem(Me.menu_marks, "menu_marks", "&Marks")
        SetMenuItem(Me.menu_marks_rawscoresheets, "menu_marks_rawscoresheets", "Enter pilot marks")
        SetMenuItem(Me.menu_marks_rawsheets, "menu_marks_rawsheets", "Raw marks sheets")
        SetMenuItem(Me.menu_marks_procsheets, "menu_marks_procsheets", "Processed marks sheets")
        SetMenuItem(Me.menu_marks_disqualify, "menu_marks_disqualify", "Disqualify a pilot")
        SetMenuItem(Me.menu_marks_keysettings, "menu_marks_keysettings", "Marks entry keyboard settings")
        SetMenuItem(Me.menu_marks_SequenceLock, "menu_marks_SequenceLock", "Lock or unlock sequences")
        '
        'menu_results
        '
        Me.menu_results.DropDownItems.AddRange(New ToolStripItem() {Me.menu_results_makenew, Me.menu_results_printresults,
            Me.menu_results_printteamresults, Me.separator8, Me.menu_results_webresults, Me.menu_results_webindexpage,
            Me.menu_results_webfilenamesreport, Me.menu_results_webseqdiags, Me.ToolStripSeparator8,
            Me.menu_results_individualjudgeanalysis, Me.menu_results_overalljudgeanalysis, Me.menu_results_penaltiesreport,
            Me.ToolStripSeparator9, Me.menu_results_processlogs, Me.menu_results_ReportLogo})
        SetMenuItem(Me.menu_results, "menu_results", "R&esults")
        SetMenuItem(Me.menu_results_makenew, "menu_results_makenew", "Make the results reports")
        SetMenuItem(Me.menu_results_printresults, "menu_results_printresults", "Print the results")
        SetMenuItem(Me.menu_results_printteamresults, "menu_results_printteamresults", "Print the team results")
        SetMenuItem(Me.menu_results_webresults, "menu_results_webresults", "Web contest and team reports")
        SetMenuItem(Me.menu_results_webindexpage, "menu_results_webindexpage", "Web index page")
        SetMenuItem(Me.menu_results_webfilenamesreport, "menu_results_webfilenamesreport", "Web file names report")
        SetMenuItem(Me.menu_results_webseqdiags, "menu_results_webseqdiags", "Sequence diagrams")
        SetMenuItem(Me.menu_results_individualjudgeanalysis, "menu_results_individualjudgeanalysis", "Individual judge analysis")
        SetMenuItem(Me.menu_results_overalljudgeanalysis, "menu_results_overalljudgeanalysis", "Overall judge analysis")
        SetMenuItem(Me.menu_results_penaltiesreport, "menu_results_penaltiesreport", "Penalties report")
        SetMenuItem(Me.menu_results_processlogs, "menu_results_processlogs", "Process log files")
        SetMenuItem(Me.menu_results_ReportLogo, "menu_results_ReportLogo", "Report logo")
        '
        'ToolStripMenuItem1 (Web) and menu_remote
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New ToolStripItem() {Me.menu_web_uploadfiles, Me.menu_web_explorer,
            Me.menu_web_ftpcredentials})
        SetMenuItem(Me.ToolStripMenuItem1, "ToolStripMenuItem1", "&Web")
        SetMenuItem(Me.menu_web_uploadfiles, "menu_web_uploadfiles", "Upload files to the web server")
        SetMenuItem(Me.menu_web_explorer, "menu_web_explorer", "Web files explorer")
        SetMenuItem(Me.menu_web_ftpcredentials, "menu_web_ftpcredentials", "Web server set-up")
        Me.menu_remote.DropDownItems.AddRange(New ToolStripItem() {Me.menu_remote_URIsetup, Me.menu_remote_sendpackages,
            Me.menu_remote_enterdata, Me.menu_remote_sendresultsfile})
        SetMenuItem(Me.menu_remote, "menu_remote", "Rem&ote")
        SetMenuItem(Me.menu_remote_URIsetup, "menu_remote_URIsetup", "Remote tablet server set-up")
        SetMenuItem(Me.menu_remote_sendpackages, "menu_remote_sendpackages", "Send the tablet packages")
        SetMenuItem(Me.menu_remote_enterdata, "menu_remote_enterdata", "Enter the remote marks")
        SetMenuItem(Me.menu_remote_sendresultsfile, "menu_remote_sendresultsfile", "Send the results file")
        '
        'menu_help and menu_version5
        '
        Me.menu_help.DropDownItems.AddRange(New ToolStripItem() {Me.menu_help_helpsystem, Me.menu_help_developmentlog,
            Me.menu_help_PrintedOutput, Me.ToolStripSeparator10, Me.menu_help_checkACROwebsite, Me.menu_help_acroarchive,
            Me.menu_help_getadvice, Me.menu_help_RemoteTabletSystem, Me.ToolStripSeparator11, Me.menu_help_civaresults,
            Me.menu_help_civanews, Me.ToolStripSeparator12, Me.menu_help_checkupdate, Me.menu_help_about})
        SetMenuItem(Me.menu_help, "menu_help", "&Help")
        SetMenuItem(Me.menu_help_helpsystem, "menu_help_helpsystem", "DRARATIA help system   (F1)")
        SetMenuItem(Me.menu_help_developmentlog, "menu_help_developmentlog", "Development log")
        SetMenuItem(Me.menu_help_PrintedOutput, "menu_help_PrintedOutput", "Printed output explained")
        SetMenuItem(Me.menu_help_checkACROwebsite, "menu_help_checkACROwebsite", "DRARATIA website")
        SetMenuItem(Me.menu_help_acroarchive, "menu_help_acroarchive", "Contest files archive")
        SetMenuItem(Me.menu_help_getadvice, "menu_help_getadvice", "Get help and advice")
        SetMenuItem(Me.menu_help_RemoteTabletSystem, "menu_help_RemoteTabletSystem", "Remote tablet system")
        SetMenuItem(Me.menu_help_civaresults, "menu_help_civaresults", "CIVA results")
        SetMenuItem(Me.menu_help_civanews, "menu_help_civanews", "CIVA news")
        SetMenuItem(Me.menu_help_checkupdate, "menu_help_checkupdate", "Check for an update")
        SetMenuItem(Me.menu_help_about, "menu_help_about", "About DRARATIA")
        SetMenuItem(Me.menu_version5, "menu_version5", "New in v5")
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New ToolStripItem() {Me.Ctx_HelpSystem, Me.Ctx_AltHelpSystem, Me.Ctx_DataMap,
            Me.ToolStripSeparator19, Me.Ctx_OpenInNotepad, Me.Ctx_savebackup, Me.Ctx_processlogs, Me.ToolStripSeparator20,
            Me.Ctx_v4editor, Me.Ctx_IACfileGenerator, Me.ToolStripSeparator23, Me.Ctx_KfactorsEditor})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        SetMenuItem(Me.Ctx_HelpSystem, "Ctx_HelpSystem", "DRARATIA help system")
        SetMenuItem(Me.Ctx_AltHelpSystem, "Ctx_AltHelpSystem", "DRARATIA help system (PDF)")
        SetMenuItem(Me.Ctx_DataMap, "Ctx_DataMap", "Contest file tokens (PDF)")
        SetMenuItem(Me.Ctx_OpenInNotepad, "Ctx_OpenInNotepad", "Open the contest file in Notepad")
        SetMenuItem(Me.Ctx_savebackup, "Ctx_savebackup", "Save a backup of this contest file")
        SetMenuItem(Me.Ctx_processlogs, "Ctx_processlogs", "Process log files")
        SetMenuItem(Me.Ctx_v4editor, "Ctx_v4editor", "DRARATIA v4 file editor")
        SetMenuItem(Me.Ctx_IACfileGenerator, "Ctx_IACfileGenerator", "IAC contest file generator")
        SetMenuItem(Me.Ctx_KfactorsEditor, "Ctx_KfactorsEditor", "K-factors library file editor")
        '
        'Contest information: a caption and a value label on each line
        '
        Me.Lab_Status.Location = New System.Drawing.Point(20, 36)
        Me.Lab_Status.Name = "Lab_Status"
        Me.Lab_Status.Size = New System.Drawing.Size(720, 22)
        Me.Lab_Status.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Lab_Status.ForeColor = System.Drawing.Color.DarkBlue
        Dim Captions() As Label = {Me.Label1, Me.Label2, Me.Label3, Me.Label4, Me.Label5, Me.Label6, Me.Label7,
            Me.Label8, Me.Label9, Me.Label10, Me.LblFltDirector, Me.Label11}
        Dim Values() As Label = {Me.TextFilename, Me.TextEventName, Me.TextAirfield, Me.TextMainTrophy, Me.TextDateRange,
            Me.TextClubName, Me.TextSponsors, Me.TextCD, Me.TextCJ, Me.TextSD, Me.TextFD, Me.TextPilotsEntered}
        Dim CaptionText() As String = {"Contest file", "Event", "Airfield", "Main trophy", "Dates", "Club",
            "Sponsors", "Contest director", "Chief judge", "Scoring director", "Flight director", "Pilots entered"}
        Dim CaptionName() As String = {"Label1", "Label2", "Label3", "Label4", "Label5", "Label6", "Label7",
            "Label8", "Label9", "Label10", "LblFltDirector", "Label11"}
        Dim ValueName() As String = {"TextFilename", "TextEventName", "TextAirfield", "TextMainTrophy", "TextDateRange",
            "TextClubName", "TextSponsors", "TextCD", "TextCJ", "TextSD", "TextFD", "TextPilotsEntered"}
        For n As Integer = 0 To 11
            Captions(n).Name = CaptionName(n)
            Captions(n).Text = CaptionText(n)
            Captions(n).TextAlign = System.Drawing.ContentAlignment.MiddleRight
            Captions(n).Location = New System.Drawing.Point(20, 68 + n * 26)
            Captions(n).Size = New System.Drawing.Size(150, 22)
            Values(n).Name = ValueName(n)
            Values(n).Text = "-"
            Values(n).TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            Values(n).BackColor = System.Drawing.Color.White
            Values(n).BorderStyle = BorderStyle.FixedSingle
            Values(n).Location = New System.Drawing.Point(180, 68 + n * 26)
            Values(n).Size = New System.Drawing.Size(560, 22)
            Me.Controls.Add(Captions(n))
            Me.Controls.Add(Values(n))
        Next
        Me.Lab_ACROver.Location = New System.Drawing.Point(20, 390)
        Me.Lab_ACROver.Name = "Lab_ACROver"
        Me.Lab_ACROver.Size = New System.Drawing.Size(360, 20)
        Me.Lab_UpdateCheck.Location = New System.Drawing.Point(440, 390)
        Me.Lab_UpdateCheck.Name = "Lab_UpdateCheck"
        Me.Lab_UpdateCheck.Size = New System.Drawing.Size(300, 20)
        Me.Lab_UpdateCheck.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Pan_FirstTimeInfo
        '
        Me.Pan_FirstTimeInfo.BackColor = System.Drawing.Color.LightYellow
        Me.Pan_FirstTimeInfo.BorderStyle = BorderStyle.FixedSingle
        Me.Pan_FirstTimeInfo.Controls.Add(Me.Label35)
        Me.Pan_FirstTimeInfo.Controls.Add(Me.Btn_Close1stTimeInfo)
        Me.Pan_FirstTimeInfo.Location = New System.Drawing.Point(160, 120)
        Me.Pan_FirstTimeInfo.Name = "Pan_FirstTimeInfo"
        Me.Pan_FirstTimeInfo.Size = New System.Drawing.Size(440, 170)
        Me.Pan_FirstTimeInfo.Visible = False
        Me.Label35.Location = New System.Drawing.Point(15, 15)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(410, 100)
        Me.Label35.Text = "Welcome to DRARATIA." & vbCrLf & vbCrLf &
            "Your working folders have been made under c:\aerobatics." & vbCrLf &
            "Use the File menu to start a new contest file, or open the example contest file to look around."
        Me.Btn_Close1stTimeInfo.Location = New System.Drawing.Point(340, 125)
        Me.Btn_Close1stTimeInfo.Name = "Btn_Close1stTimeInfo"
        Me.Btn_Close1stTimeInfo.Size = New System.Drawing.Size(85, 28)
        Me.Btn_Close1stTimeInfo.Text = "Close"
        '
        'PageSetupDialog1: its printer settings are those of PrintDocument1
        '
        Me.PageSetupDialog1.Document = Me.PrintDocument1
        '
        'Frm_MainForm
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(760, 420)
        Me.Controls.Add(Me.Pan_FirstTimeInfo)
        Me.Controls.Add(Me.Lab_Status)
        Me.Controls.Add(Me.Lab_ACROver)
        Me.Controls.Add(Me.Lab_UpdateCheck)
        Me.Controls.Add(Me.MainMenu1)
        Me.Pan_FirstTimeInfo.BringToFront()
        Me.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MainMenu1
        Me.MaximizeBox = False
        Me.Name = "Frm_MainForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "DRARATIA - aerobatic contest scoring"
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.Pan_FirstTimeInfo.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

        'Handlers written without a Handles clause
        AddHandler Me.Btn_Close1stTimeInfo.Click, AddressOf Btn_InfoClose_Click
        AddHandler Me.Ctx_Timer.Tick, AddressOf MonitorCtxTranslation
        AddHandler Me.CloseDownTimer.Tick, AddressOf CloseMeDown
        AddHandler Me.Ctx_HelpSystem.Click, AddressOf menu_file_helpsystem_Click
        AddHandler Me.menu_filehandler.Click, AddressOf menu_file_new_Click
        AddHandler Me.menu_file_open.Click, AddressOf OpenLocalFile_Click
        AddHandler Me.menu_file_examplecontest.Click, AddressOf menu_file_examplecontest_Click
        AddHandler Me.menu_file_getarchfile.Click, AddressOf menu_file_GetArchivedFile_Click
        AddHandler Me.menu_file_emailcopy.Click, AddressOf menu_file_emailcopy_Click
        AddHandler Me.menu_file_close.Click, AddressOf menu_file_close_Click
        AddHandler Me.menu_file_changename.Click, AddressOf menu_file_change_Click
        AddHandler Me.menu_file_savecopyas.Click, AddressOf menu_file_savecopyas_Click
        AddHandler Me.menu_file_savebackup.Click, AddressOf menu_file_backUp_Click
        AddHandler Me.Ctx_savebackup.Click, AddressOf menu_file_backUp_Click
        AddHandler Me.menu_file_usersettings.Click, AddressOf menu_file_usersettings_ClickX
        AddHandler Me.menu_file_fpscriteria.Click, AddressOf menu_file_fpfams_Click_1
        AddHandler Me.menu_file_locations.Click, AddressOf menu_file_locations_Click
        AddHandler Me.menu_file_supfilesdefault.Click, AddressOf menu_file_supfilesdefault_Click
        AddHandler Me.menu_file_readfirst.Click, AddressOf menu_file_readfirst_Click
        AddHandler Me.menu_file_scorersguide.Click, AddressOf menu_file_scorersguide_Click
        AddHandler Me.menu_file_dotnet.Click, AddressOf menu_file_DotNet_Click
        AddHandler Me.menu_file_exit.Click, AddressOf menu_file_exit_Click
        AddHandler Me.menu_sequence_KandP.Click, AddressOf menu_sequence_KandP_Click
        AddHandler Me.menu_sequence_PrintFSS.Click, AddressOf menu_sequence_PrintFSS_Click
        AddHandler Me.menu_sequence_teams.Click, AddressOf menu_sequence_teams_Click_1
        AddHandler Me.menu_registration_officials.Click, AddressOf menu_registration_officials_Click
        AddHandler Me.menu_registration_pictures.Click, AddressOf menu_registration_pictures_Click
        AddHandler Me.menu_registration_archive_exp.Click, AddressOf menu_registration_archive_Click
        AddHandler Me.menu_registration_archive_imp.Click, AddressOf menu_registration_archive_Click
        AddHandler Me.menu_registration_FO_All.Click, AddressOf menu_registration_FO_All_Click
        AddHandler Me.menu_registration_FO_multiseqs.Click, AddressOf menu_registration_FO_multiseqs_Click
        AddHandler Me.menu_marks_rawscoresheets.Click, AddressOf menu_marks_rawscoresheets_Click
        AddHandler Me.menu_marks_rawsheets.Click, AddressOf menu_marks_rawsheets_Click
        AddHandler Me.menu_marks_procsheets.Click, AddressOf menu_marks_procsheets_Click
        AddHandler Me.menu_marks_disqualify.Click, AddressOf menu_marks_disqualify_Click
        AddHandler Me.menu_marks_keysettings.Click, AddressOf menu_Marks_KeySettings_Click
        AddHandler Me.menu_marks_SequenceLock.Click, AddressOf menu_marks_SequenceLock_Click
        AddHandler Me.menu_results_printteamresults.Click, AddressOf menu_results_team_Click
        AddHandler Me.menu_results_webindexpage.Click, AddressOf menu_results_webindexpage_Click
        AddHandler Me.menu_results_webfilenamesreport.Click, AddressOf menu_results_webfilenamesreport_Click
        AddHandler Me.menu_results_webseqdiags.Click, AddressOf menu_results_seqdiagrams_Click
        AddHandler Me.menu_results_individualjudgeanalysis.Click, AddressOf menu_results_judgeanalysis_Click
        AddHandler Me.menu_results_overalljudgeanalysis.Click, AddressOf menu_results_overalljudgeanalysis_Click
        AddHandler Me.menu_results_penaltiesreport.Click, AddressOf menu_results_penaltiesreports_Click
        AddHandler Me.menu_results_processlogs.Click, AddressOf menu_results_processlogs_Click
        AddHandler Me.Ctx_processlogs.Click, AddressOf menu_results_processlogs_Click
        AddHandler Me.menu_results_ReportLogo.Click, AddressOf menu_results_ReportLogo_Click
        AddHandler Me.menu_web_uploadfiles.Click, AddressOf menu_web_uploadclient_Click
        AddHandler Me.menu_web_explorer.Click, AddressOf menu_web_explorer_Click
        AddHandler Me.menu_web_ftpcredentials.Click, AddressOf menu_web_webclientcredentials_Click
        AddHandler Me.menu_remote_URIsetup.Click, AddressOf menu_remote_URI_Click
        AddHandler Me.menu_remote_sendpackages.Click, AddressOf menu_remote_sendpackages_Click
        AddHandler Me.menu_remote_enterdata.Click, AddressOf menu_remote_enterdata_Click
        AddHandler Me.menu_remote_sendresultsfile.Click, AddressOf menu_remote_sendresultsfile_Click
        AddHandler Me.menu_help_developmentlog.Click, AddressOf menu_help_developmentlog_Click
        AddHandler Me.menu_help_PrintedOutput.Click, AddressOf menu_help_PrintedOutput_Click
        AddHandler Me.menu_help_checkACROwebsite.Click, AddressOf menu_help_check_ACROupdates_Click
        AddHandler Me.menu_help_acroarchive.Click, AddressOf menu_help_acroarchive_Click
        AddHandler Me.menu_help_getadvice.Click, AddressOf menu_help_problems_Click
        AddHandler Me.menu_help_RemoteTabletSystem.Click, AddressOf Menu_help_RemoteTabletSystem_Click_1
        AddHandler Me.menu_help_civaresults.Click, AddressOf menu_help_civaresults_Click
        AddHandler Me.menu_help_civanews.Click, AddressOf menu_help_civanews_Click
    End Sub

    ''' <summary>
    ''' Sets an item's Name and caption in one call; every caller passes the item's own field name
    ''' as ItemName.
    ''' </summary>
    Private Sub SetMenuItem(Item As ToolStripMenuItem, ItemName As String, ItemText As String)
        Item.Name = ItemName
        Item.Text = ItemText
    End Sub

End Class
