' Declares the main window's components for the Windows Forms designer: menu and context-menu
' items, file, print and page-setup dialogs, timers, labels, panels and picture boxes. Nearly
' every control is a WithEvents field, so event handlers can attach to it with Handles clauses.
' The class also holds plain Friend fields for state shared across the form's code: the contest
' file name and path split into parts, the centre point used for font scaling, and flags and
' counters for revised flight orders, right-click source, closing and recently opened files.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Friend Class Frm_MainForm
    Inherits System.Windows.Forms.Form

    'Required by the VB.Net Windows Form Designer

    Public CommonDialog1Open As System.Windows.Forms.OpenFileDialog
    ''' <summary>
    ''' Unlike the other components, the open and save dialogs are Public and lack WithEvents. Other
    ''' types can reach them, but their events can only be wired with AddHandler, not with Handles
    ''' clauses.
    ''' </summary>
    Public CommonDialog1Save As System.Windows.Forms.SaveFileDialog
    Friend WithEvents LblFltDirector As System.Windows.Forms.Label
    ''' <summary>
    ''' A PageSetupDialog edits the PageSettings of the PrintDocument given to its Document
    ''' property. ShowDialog throws if neither Document nor PageSettings or PrinterSettings has been
    ''' set, so one must be assigned first.
    ''' </summary>
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    ''' <summary>
    ''' Because this field is WithEvents, a method declared with Handles PrintDocument1.PrintPage
    ''' draws each page. Setting e.HasMorePages to True in that handler asks for one more page, and
    ''' leaving it False ends the print job.
    ''' </summary>
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    ''' <summary>
    ''' Every menu item declared WithEvents rewires its Handles-bound Click handlers automatically
    ''' whenever the field is reassigned, so the designer can replace the instance without breaking
    ''' the event wiring.
    ''' </summary>
    Friend WithEvents menu_marks_rawscoresheets As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents menu_marks_procsheets As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menu_results_processlogs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menu_sequence_KandP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menu_results_individualjudgeanalysis As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menu_results_printteamresults As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' One ContextMenuStrip can be attached to several controls. Its SourceControl property tells
    ''' which control opened it when an item such as the Ctx_ entries is clicked.
    ''' </summary>
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Ctx_HelpSystem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Ctx_processlogs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menu_help_developmentlog As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menu_marks_rawsheets As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents menu_results_overalljudgeanalysis As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menu_registration_pictures As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menu_marks_SequenceLock As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents menu_help_PrintedOutput As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menu_web_ftpcredentials As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menu_results_webindexpage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menu_help_checkACROwebsite As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Ctx_savebackup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menu_marks_disqualify As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menu_results_penaltiesreport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents menu_help_civanews As ToolStripMenuItem
    Friend WithEvents menu_sequence_PrintFSS As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menu_results_ReportLogo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menu_results_webfilenamesreport As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Lab_Status is a label on the main form; text assigned to it shows only once the UI thread is
    ''' free to repaint.
    ''' </summary>
    Friend WithEvents Lab_Status As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents menu_remote_URIsetup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menu_remote_sendpackages As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menu_remote_enterdata As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menu_sequence_teams As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menu_help_getadvice As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' A single ToolTip component serves any number of controls. Each control gets its text through
    ''' ToolTip1.SetToolTip(control, text), not through a property on the control itself.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' A System.Windows.Forms.Timer raises Tick on the UI thread, and only while Enabled is True,
    ''' once per Interval milliseconds. Its handler can therefore touch controls directly, but a
    ''' long-running handler freezes the window.
    ''' </summary>
    Friend WithEvents CloseDownTimer As System.Windows.Forms.Timer
    Friend WithEvents ToolStripSeparator16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator17 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents menu_registration_FO_multiseqs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents menu_registration_FO_All As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents menu_help_acroarchive As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents menu_registration_archive_exp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents menu_registration_archive_imp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents menu_filehandler As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menu_results_webseqdiags As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menu_remote_sendresultsfile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator21 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents menu_file_readfirst As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menu_file_scorersguide As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menu_file_exit As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Pan_FirstTimeInfo is a panel, and its Visible property controls whether it and everything
    ''' placed inside it is shown.
    ''' </summary>
    Friend WithEvents Pan_FirstTimeInfo As System.Windows.Forms.Panel
    Friend WithEvents Btn_Close1stTimeInfo As System.Windows.Forms.Button
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator18 As ToolStripSeparator
    Friend WithEvents menu_web_uploadfiles As ToolStripMenuItem
    Friend WithEvents menu_web_explorer As ToolStripMenuItem
    Friend WithEvents menu_help_RemoteTabletSystem As ToolStripMenuItem
    Friend WithEvents menu_marks_keysettings As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator22 As ToolStripSeparator
    Friend WithEvents menu_help_civaresults As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents menu_file_savecopyas As ToolStripMenuItem
    Friend WithEvents menu_file_savebackup As ToolStripMenuItem
    Friend WithEvents menu_file_usersettings As ToolStripMenuItem
    Friend WithEvents menu_file_emailcopy As ToolStripMenuItem
    Friend WithEvents menu_file_locations As ToolStripMenuItem
    Friend WithEvents menu_file_fpscriteria As ToolStripMenuItem
    Friend WithEvents menu_file_supfilesdefault As ToolStripMenuItem
    Friend WithEvents menu_file_dotnet As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents menu_registration_officials As ToolStripMenuItem
    ''' <summary>
    ''' Ctx_Timer works like CloseDownTimer: it raises Tick on the UI thread at its Interval and
    ''' only while Enabled.
    ''' </summary>
    Friend WithEvents Ctx_Timer As System.Windows.Forms.Timer
    Friend WithEvents Label20 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label14 As Label
    ''' <summary>
    ''' Update_Timer1, Update_Timer2 and Update_Timer3 are separate Windows Forms timers. Each
    ''' raises its own Tick on the UI thread with its own Interval, so they can run at different
    ''' rates.
    ''' </summary>
    Friend WithEvents Update_Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Update_Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Lab_UpdateCheck As Label
    Friend WithEvents Update_Timer3 As System.Windows.Forms.Timer
    Friend WithEvents menu_version5 As ToolStripMenuItem
    ''' <summary>
    ''' PicBoxMain is a PictureBox. Replacing its Image does not dispose the previous image, so that
    ''' image's resources stay held until it is disposed or collected.
    ''' </summary>
    Friend WithEvents PicBoxMain As PictureBox
    Friend WithEvents menu_help_checkupdate As ToolStripMenuItem
    Friend WithEvents menu_file_kpimpexpfile As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents Ctx_DataMap As ToolStripMenuItem
    Friend WithEvents Ctx_OpenInNotepad As ToolStripMenuItem
    Friend WithEvents Ctx_AltHelpSystem As ToolStripMenuItem
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents ToolStripSeparator19 As ToolStripSeparator
    Friend WithEvents Ctx_v4editor As ToolStripMenuItem
    Friend WithEvents Ctx_IACfileGenerator As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator20 As ToolStripSeparator
    Friend WithEvents Ctx_KfactorsEditor As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator23 As ToolStripSeparator
    ''' <summary>
    ''' Menu_PrintingAndWeb is the last control field declared. The Friend state fields that follow
    ''' are not components, so the designer does not create or initialise them.
    ''' </summary>
    Friend WithEvents Menu_PrintingAndWeb As ToolStripMenuItem

    'string variable allowing the update check logic to work
    Friend DraratiaUpdate As String

    'string variables to handle the stripping name and path of the contest file
    Friend CnameBare As String
    ''' <summary>
    ''' These name and path parts start as Nothing until code assigns them. VB's Len and string
    ''' functions treat Nothing as an empty string, but calling an instance member such as .Length
    ''' on it throws NullReferenceException.
    ''' </summary>
    Friend CpathBare As String
    Friend CnameSfx As String
    Friend CextFolder As String
    Friend InstFileName As String

    'stores the centre point of the items in the form used for scaling fonts
    Friend tx As String
    ''' <summary>
    ''' tx and ty are typed as String although they hold a centre point. Any arithmetic on them goes
    ''' through a string-to-number conversion, which throws InvalidCastException if the text is not
    ''' numeric.
    ''' </summary>
    Friend ty As String 'wont change as form should be a fixed hieght

    'has the flight order been revised
    Friend FPrevised As Boolean

    'work out which control the right click context menu comes from
    Friend RtClick As Boolean

    'Close, timer restart handler
    Friend CfNum7ExitOK As Boolean
    ''' <summary>
    ''' CtxTime is an Integer that starts at 0, and CfNum7ExitOK starts False, until code assigns
    ''' them. Integer arithmetic past 2,147,483,647 throws OverflowException unless overflow checks
    ''' are turned off.
    ''' </summary>
    Friend CtxTime As Integer

    'stores how many of the 5 least recently opened files
    Friend NumRcntFiles As Integer

End Class
