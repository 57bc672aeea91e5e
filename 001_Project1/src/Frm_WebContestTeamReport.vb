' Declares the controls a Windows Forms window hosts, as WithEvents fields, and a set of Friend
' fields for report text, counts, totals and flags. The class is Partial, so these declarations
' merge with every other Partial block of the same class, and code there works on the same
' controls and values. Because the fields are Friend, any code in the assembly can also read and
' set them, so they hold state shared between routines rather than values passed as arguments.
' Option Strict Off lets that code mix these String, Integer, Double and Boolean fields through
' implicit narrowing conversions and late binding, while Option Explicit On still requires every
' name to be declared.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_WebContestTeamReport
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handler methods bind to these controls' events through Handles clauses.
    ''' Assigning a new object to one of these fields detaches those handlers from the old object
    ''' and attaches them to the new one, so replacing a control through its field keeps its
    ''' handlers working.
    ''' </summary>
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents UserOptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpSystemToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FairPlayProcessLogsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Btn_BrowseContRep As System.Windows.Forms.Button
    Friend WithEvents Lab_MainSeqFileName As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Btn_MainInsert As System.Windows.Forms.Button
    ''' <summary>
    ''' ToolTip1 and ToolTip2 are separate components, and each keeps its own tip text per control.
    ''' A tip set through one is neither shown nor cleared by the other.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents CtxMenu_OutputPreview As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemResultsReportDesigner As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Ctx_PhotoManager As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Ctx_SeqLocking As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Combo_Reports As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Ctx_SeqsLinked As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Txt_ContRepTitle As System.Windows.Forms.TextBox
    Friend WithEvents Btn_WebOut As System.Windows.Forms.Button
    ''' <summary>
    ''' OutputList and SaveList are menus distinct from ContextMenuStrip1. A ContextMenuStrip
    ''' appears only for a control whose ContextMenuStrip property refers to it, or when code shows
    ''' it explicitly.
    ''' </summary>
    Friend WithEvents OutputList As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Output_Preview As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CtxMenu_OutputUpload As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CtxMenu_UploadManager As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Chk_RunContestResults As System.Windows.Forms.CheckBox
    Friend WithEvents ToolStrip_Flags As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Rad_RepSortAlph As System.Windows.Forms.RadioButton
    Friend WithEvents Rad_RepSortNum As System.Windows.Forms.RadioButton
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents UtilitiesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Designer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Photo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Locking As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Defaults As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OutputToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Preview As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_AutoUpload As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LogsAndHelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Info As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents Lab_TeamRepTitle As System.Windows.Forms.Label
    Friend WithEvents Btn_TeamInsert As System.Windows.Forms.Button
    Friend WithEvents Lab_TeamResults As System.Windows.Forms.Label
    Friend WithEvents Txt_TeamRepTitle As System.Windows.Forms.TextBox
    Friend WithEvents Chk_RunTeamResults As System.Windows.Forms.CheckBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    ''' <summary>
    ''' Windows Forms timers raise Tick on the UI thread, and a Timer ticks only while Enabled is
    ''' True. Tick handlers can therefore touch these controls directly, but a slow handler freezes
    ''' the window for its duration. The same applies to the other Timer fields.
    ''' </summary>
    Friend WithEvents Timer_LockMsg As System.Windows.Forms.Timer
    Friend WithEvents ToolStrip_ScoreAdjustment As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' RadioButtons with AutoCheck on exclude one another only inside the same parent container.
    ''' The Panel that holds each of these buttons therefore decides which ones form a group, and
    ''' moving a button to another panel changes that grouping.
    ''' </summary>
    Friend WithEvents Rad_IncludeUnmarked As System.Windows.Forms.RadioButton
    Friend WithEvents Rad_HcBelow As System.Windows.Forms.RadioButton
    Friend WithEvents Rad_HcWithin As System.Windows.Forms.RadioButton
    Friend WithEvents Rad_ExcludeUnmarked As System.Windows.Forms.RadioButton
    Friend WithEvents Rad_HcExcluded As System.Windows.Forms.RadioButton
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents HdrStrip_1 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Rad_DisqExcluded As System.Windows.Forms.RadioButton
    Friend WithEvents Rad_DisqAsText As System.Windows.Forms.RadioButton
    Friend WithEvents Menu_WebSys As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Ctx_MenuWebSystemOverview As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Ctx_Explore As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Lab_NoAutoUpload As System.Windows.Forms.Label
    Friend WithEvents Timer_NoAutoUpload As System.Windows.Forms.Timer
    Friend WithEvents Lab_PropFPS As System.Windows.Forms.Label
    Friend WithEvents Timer_CheckChanges As System.Windows.Forms.Timer
    Friend WithEvents ToolStrip_ShowFPScriteria As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Pan_LockUnlockMessage As System.Windows.Forms.Panel
    Friend WithEvents Rad_DisqAsBlank As System.Windows.Forms.RadioButton
    Friend WithEvents Menu_ScoreSheets As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_PilotPhotos As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_PenaltyDetails As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_RefreshPages As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTip2 As System.Windows.Forms.ToolTip
    Friend WithEvents Lab_WebStoreFolder As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' With Option Strict Off, reading Text into an Integer converts implicitly: "3" becomes 3,
    ''' while "three" raises InvalidCastException at run time rather than failing at compile time.
    ''' </summary>
    Friend WithEvents Chk_JudgeAnalysis As System.Windows.Forms.CheckBox
    Friend WithEvents Txt_TeamMemNo As System.Windows.Forms.TextBox
    Friend WithEvents Timer_DropList As System.Windows.Forms.Timer
    Friend WithEvents Lab_SetReport As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Menu_Explore As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Upload As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Pbx_SetReport2 As System.Windows.Forms.PictureBox
    Friend WithEvents Pbx_SetReport1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Timer_ComboChanged As System.Windows.Forms.Timer
    Friend WithEvents Output_Upload As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Output_FtpManager As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Btn_CloseForm As System.Windows.Forms.Button
    Friend WithEvents SaveList As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Menu_SaveStay As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_SaveExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer_WarmUp As System.Windows.Forms.Timer
    Friend WithEvents Pan_WarmUpMessage As System.Windows.Forms.Panel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Pan_NoFlyOrderMsg As System.Windows.Forms.Panel
    Friend WithEvents Lab_NoFO As System.Windows.Forms.Label
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents Timer_NoFlyOrder As System.Windows.Forms.Timer
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Chk_FullTeamSize As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_ProvFinal As System.Windows.Forms.CheckBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Lab_ContWebFilename As System.Windows.Forms.Label
    Friend WithEvents Lab_TeamWebFileName As System.Windows.Forms.Label
    Friend WithEvents Lab_DisqAsText As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Output_Explore As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Output_CheckLinked As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_HeldScoreSheetList As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_ReportStatus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Pan_JnrRky As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Lab_JnrRpts As System.Windows.Forms.Label
    Friend WithEvents Pbx_ScoreSheetSize As System.Windows.Forms.PictureBox
    Friend WithEvents Lab_ScoreSheetSize As System.Windows.Forms.Label
    Friend WithEvents Btn_RptInfo As System.Windows.Forms.Button
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Chk_ShowHide As System.Windows.Forms.CheckBox
    Friend WithEvents Pbx1 As System.Windows.Forms.PictureBox

    ''' <summary>
    ''' Every name in a list that shares one As clause gets that type, so all five are String.
    ''' String fields start as Nothing. With Option Strict Off, &amp; treats Nothing as no text, so
    ''' Nothing &amp; "x" gives "x", but calling a member such as Length on an unassigned field
    ''' throws NullReferenceException.
    ''' </summary>
    Friend FinalScore, K123, Level, MF_Both, SeqNmb As String
    Friend Rmaster, Smaster As String
    Friend TWfile As String
    Friend FTP_DataFileCopy As String
    Friend Rpt_Hc As String 'report per-section Highest Class pilots
    Friend Rpt_Dsq As String 'report per-section Disqualification code 
    Friend Rpt_Unm As String 'report judges-not-marked
    Friend Rpt_Scr As String 'report judge's mark marks
    Friend RptSfx As String
    Friend Sp3, Sp6 As String 'spacing 3 and 6 wide
    Friend DisqItalics As String
    Friend SeqDiagIdent As String
    Friend Cname As String 'current processing filename
    Friend Mtype As String 'type of current pilot report
    Friend Rtok As String 'RTF escape (\) character
    Friend TxPensToEnd As String 'holds penalty lines at end of scoresheet
    Friend TxFigHeader As String 'each sequence report column judge number list
    Friend TxRawScores As String 'convenient place to hold RAW scores for readout
    Friend TxUpperPart As String 'holds upper part of scoresheet
    Friend TxMarkLine0 As String 'create a marksheet line 0, now
    Friend TxMarkLine1 As String 'create a marksheet line 1, now
    Friend TxMarkLine2 As String 'create a marksheet line 2, now
    Friend JscoreLine1 As String
    Friend TxFinalSheet As String 'hold scoresheet of last seq.
    Friend ShowAcTyp, ShowAcReg As String
    Friend HorsDisqUnmk As String
    ''' <summary>
    ''' ResFname and TeamFname are both String and start as Nothing, like the other String fields
    ''' here.
    ''' </summary>
    Friend ResFname, TeamFname As String
    Friend JRsetting As String 'holds setting for junior rounds reports
    Friend Medtxt As String 'text for a pilot's medal
    Friend Jpil, Rpil As String
    Friend BrowserOn As String 'Browser on status
    Friend BrowserOff As String 'Browser off status
    ''' <summary>
    ''' Integer fields start at 0 until assigned, so any code that reads one of these counts before
    ''' setting it works with zero.
    ''' </summary>
    Friend CJcol As Integer
    Friend Figs As Integer 'number of figures in a programme
    Friend OaKs As Integer 'num of known K values
    Friend Nat As Integer 'number of judge positions nationality known for
    Friend NumLinks As Integer
    Friend NumJdgs As Integer
    Friend NumPilots As Integer
    Friend PageNum As Integer
    Friend PilotNo As Integer
    Friend SeqInRpt As Integer
    Friend Fcols As Integer
    ''' <summary>
    ''' Tcols and Trows share one As clause, and so do Txloc and Tyloc. All four are Integer and
    ''' start at 0.
    ''' </summary>
    Friend Tcols, Trows As Integer
    Friend Txloc, Tyloc As Integer
    Friend LastRepNmbr As Integer
    Friend SeqExcl As Integer
    Friend ColExcl As Integer
    Friend JdgCpb As Integer
    Friend RepMeds As Integer 'number of medals this report - mixed categories
    ''' <summary>
    ''' Double fields start at 0.0. Repeated addition carries binary rounding: adding 0.1 ten times
    ''' gives 0.9999999999999999, not 1. Totals built up step by step in these fields can therefore
    ''' differ slightly from the exact decimal sum.
    ''' </summary>
    Friend TtlK As Double
    ''' <summary>
    ''' TtlPltScore and TtlPen are both Double because they share one As clause.
    ''' </summary>
    Friend TtlPltScore, TtlPen As Double
    ''' <summary>
    ''' All six names are Boolean and start False. Nothing in these declarations links Gold, Silver
    ''' and Bronze, so more than one of them can be True at the same time.
    ''' </summary>
    Friend ConSeqHdrs, SkipDialog, Gold, Silver, Bronze, Tfull As Boolean
    ''' <summary>
    ''' AutoUpload, FirstPopUp and IsUpdated are independent Boolean fields that start False.
    ''' Whichever code sets them must also reset them, because the form keeps their values for as
    ''' long as the instance exists.
    ''' </summary>
    Friend AutoUpload, FirstPopUp, IsUpdated As Boolean
    Friend KeepGoing As Boolean
    Friend Min_wd As Boolean
    ''' <summary>
    ''' Olist, PTMcall and Slist are Boolean, and like every field in this class they keep their
    ''' values for the lifetime of the form instance. A new instance starts them at False again.
    ''' </summary>
    Friend Olist, PTMcall, Slist As Boolean

End Class
