Imports System.Drawing.Printing
Imports System.IO
Imports MigraDoc.DocumentObjectModel.Shapes
Imports System.Drawing.Imaging
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class Frm_ResultsReportPrint
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to whatever dialog is held here, and assigning a new
    ''' instance moves the handlers with it.
    ''' </summary>
    Friend WithEvents PrintDialogResults As PrintDialog
    Friend WithEvents Print_ResultsReport As System.Drawing.Printing.PrintDocument
    Friend WithEvents PageSetupDialog1 As PageSetupDialog
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    Friend WithEvents UserOptionsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStrip_Margins As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpSystemToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStrip_FPSlogs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ToolStrip_Preview As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip_Print As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents ToolStrip_Designer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents Ctx_PhotoManager As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Rad_PhotoTxt As RadioButton
    Friend WithEvents Rad_TxtOnly As RadioButton
    Friend WithEvents Chk_Signature As CheckBox
    Friend WithEvents Combo_Reports As ComboBox
    Friend WithEvents Label2 As Label
    Friend WithEvents CtxMenu_LinkedSequences As ToolStripMenuItem
    Friend WithEvents ToolStripMenu_LogoPrinting As ToolStripMenuItem
    Friend WithEvents ToolStripMenu_Textfile As ToolStripMenuItem
    Friend WithEvents ToolStripMenu_ExcelFile As ToolStripMenuItem
    Friend WithEvents Toolstrip_Highlight As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents UtilitiesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As ToolStripSeparator
    Friend WithEvents Menu_Defaults As ToolStripMenuItem
    Friend WithEvents Menu_Info As ToolStripMenuItem
    Friend WithEvents Menu_Designer As ToolStripMenuItem
    Friend WithEvents Menu_Photo As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As ToolStripSeparator
    Friend WithEvents ToolStrip_Flags As ToolStripMenuItem
    Friend WithEvents Chk_Footer As CheckBox
    Friend WithEvents Rad_RepSortAlph As RadioButton
    Friend WithEvents Rad_RepSortNum As RadioButton
    Friend WithEvents Label7 As Label
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Chk_ProvFinal As CheckBox
    Friend WithEvents ToolStrip_SeqLock As ToolStripMenuItem
    Friend WithEvents Menu_SeqLock As ToolStripMenuItem
    Friend WithEvents Pbx_TxtOnly As PictureBox
    Friend WithEvents ToolStrip_ScoreAdjustment As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Rad_ExcludeUnmarked As RadioButton
    Friend WithEvents Rad_DisqExcluded As RadioButton
    Friend WithEvents Rad_IncludeUnmarked As RadioButton
    Friend WithEvents Rad_HcExcluded As RadioButton
    Friend WithEvents Rad_HcWithin As RadioButton
    Friend WithEvents Rad_HcBelow As RadioButton
    Friend WithEvents Pbx_PhotoTxt As PictureBox
    Friend WithEvents Panel5 As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Panel4 As Panel
    Friend WithEvents Panel9 As Panel
    Friend WithEvents Panel8 As Panel
    Friend WithEvents Panel6 As Panel
    Friend WithEvents Panel7 As Panel
    Friend WithEvents Panel10 As Panel
    Friend WithEvents Panel11 As Panel
    Friend WithEvents Panel_Normal As Panel
    Friend WithEvents HdrStrip_1 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Panel17 As Panel
    Friend WithEvents Btn_Output As Button
    ''' <summary>
    ''' Text is always a string, so numeric use needs parsing that copes with empty or non-numeric
    ''' entry.
    ''' </summary>
    Friend WithEvents Txt_MinPilots As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents Timer_Repeats As Timer
    Friend WithEvents Label11 As Label
    Friend WithEvents Panel_RankTracker As Panel
    ''' <summary>
    ''' A second PrintDocument, so its PrintPage handlers and page settings stay apart from
    ''' Print_ResultsReport.
    ''' </summary>
    Friend WithEvents Print_RankProgReport As Printing.PrintDocument
    Friend WithEvents Lab_Ranked As Label
    ''' <summary>
    ''' Same as Txt_MinPilots. Nothing here stops the minimum from being entered higher than the
    ''' maximum.
    ''' </summary>
    Friend WithEvents Txt_MaxPilots As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents Lab_FOinfo As Label
    Friend WithEvents Chk_Graphic As CheckBox
    Friend WithEvents Chk_Text As CheckBox
    ''' <summary>
    ''' A separate dialog from PrintDialogResults, so its printer and page choices stay independent
    ''' of the results dialog.
    ''' </summary>
    Friend WithEvents PrintDialogRepeats As PrintDialog
    Friend WithEvents Label13 As Label
    Friend WithEvents Chk_Scores As CheckBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Panel_Top As Panel
    Friend WithEvents Panel_Output As Panel
    Friend WithEvents ToolStrip_RankTrack As ToolStripMenuItem
    Friend WithEvents OutputToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Menu_Preview As ToolStripMenuItem
    Friend WithEvents Menu_Print As ToolStripMenuItem
    Friend WithEvents Menu_Textfile As ToolStripMenuItem
    Friend WithEvents Menu_CSV As ToolStripMenuItem
    Friend WithEvents Menu_Logo As ToolStripMenuItem
    Friend WithEvents Menu_Margins As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As ToolStripSeparator
    Friend WithEvents Menu_Highlight As ToolStripMenuItem
    Friend WithEvents ToolStrip_ShowFPScriteria As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As ToolStripSeparator
    Friend WithEvents Lab_FPS2status As Label
    Friend WithEvents Rad_DisqAsBlank As RadioButton
    Friend WithEvents Rad_DisqAsText As RadioButton
    Friend WithEvents ToolStrip_CreateFPSgrades As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As ToolStripSeparator
    Friend WithEvents Pan_JoinCover As Panel
    Friend WithEvents Menu_PrintDialog As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As ToolStripSeparator
    Friend WithEvents ToolStrip_PrintDialog As ToolStripMenuItem
    Friend WithEvents Timer_DropList As Timer
    Friend WithEvents Btn_CloseForm As Button
    Friend WithEvents Timer_WarmUp As Timer
    Friend WithEvents Pan_WarmUpMessage As Panel
    Friend WithEvents Label14 As Label
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Lab_DisqAsText As Label
    Friend WithEvents OutputCheck As ToolStripMenuItem
    Friend WithEvents OutputPreview As ToolStripMenuItem
    Friend WithEvents Output_Print As ToolStripMenuItem
    Friend WithEvents OutputList As ContextMenuStrip
    Friend WithEvents Output_PrintDialog As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents OutputText As ToolStripMenuItem
    Friend WithEvents OutputCSV As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator13 As ToolStripSeparator
    Friend WithEvents ToolStripSeparator14 As ToolStripSeparator
    Friend WithEvents ToolStripSeparator7 As ToolStripSeparator
    Friend WithEvents ToolStrip_ResultInNotepad As ToolStripMenuItem
    Friend WithEvents Menu_HeldScoreSheetList As ToolStripMenuItem
    Friend WithEvents Menu_OutputCheck As ToolStripMenuItem
    Friend WithEvents Btn_RptInfo As Button

    'Runs through Current Event displaying results of sequences,section,classes as selected on Startup screen. Report printing program
    'Right click in most boxes to show context menu relating to that widget


    ''' <summary>
    ''' String fields here start as Nothing. VB's = treats Nothing as equal to "", so comparisons
    ''' work, but calling a member such as .Length or .Trim on it throws.
    ''' </summary>
    Friend HorsDisqUnmk As String        'Print flagga
    Friend JnrRky As String              'Detects Jnr or Rookie status
    Friend JRcolYN As String
    Friend Meds As String
    Friend MF_Both As String
    Friend trpt As String
    Friend JnrPilot As String            'Jnr's name for ranking purposes
    Friend RkyPilot As String            'Rky's name for ranking purposes
    Friend RawPscore As String           'Unformatted text score value
    Friend ClnPscore As String           'Formatted text score value
    Friend MemNo As String
    Friend Chapter As String             'USA (etc)
    Friend Sex As String
    Friend Sqs As String


    ''' <summary>
    ''' Integer fields start at 0, so a loop from 1 to one of these runs no times until it is set.
    ''' </summary>
    Friend Pnum As Integer               'Number of pilots to print
    Friend NatShow As Integer            'Show Nationality YN setting
    Friend NumWups As Integer            'Num. of W/ups of highest no. sequence
    Friend NumPts As Integer             'Num. of Pts in longest sequence
    Friend NumLinks As Integer           'Num. of Links in Current Seq
    Friend NumSeqs As Integer            'Num. of Sequences
    Friend PageNum As Integer
    Friend Pfn As Integer
    Friend RnkNo As Integer
    Friend JR_RowNum As Integer          'Jnr/Rky separator line No.
    Friend PnoShow As Integer            'Pilot No. Show selection
    Friend Itns As Integer               'Num of Linked Seqs in Itinerary
    Friend Fpts As Integer               'Num of Fig. pts in Itinerary
    Friend Hstep As Integer
    Friend ReStartHere As Integer        'Printing restarts here
    'These used for argument list to define aircraft, registration display
    Friend AcType As Integer
    Friend AcRegn As Integer
    Friend Vcount As Integer
    Friend LevShow As Integer
    Friend JnrShow As Integer            'Junior setting
    Friend JRcolShow As Integer
    Friend JRwide As Integer
    Friend RkyShow As Integer            'Rookie setting
    Friend MF_show As Integer
    Friend MemChap As Integer            'Membership, Chapter
    Friend PnameLen As Integer           'Width of pilots name
    Friend CalcFrom As Integer           'Flown sequences from
    Friend CalcUntil As Integer          'Flown sequences to
    Friend Npts As Integer
    Friend LoPilot As Integer
    Friend PgHt As Integer               'Page height
    Friend SeqNum As Integer             'Total no of seqs to be printed
    Friend Xwas As Integer               'Sequence's figure Visual Attributes variable
    Friend Ywas As Integer               'Sequence's figure Visual Attributes variable
    Friend FrmNrm As Integer             'Distance of Figure Pairs  No.1 into the cell ie. Pairs of figures ' Used for Normal cell printing directly from Excel phase 1
    Friend FrmRpt As Integer             '                          12     "        "    "     " "    "    "            "       "         "    "   "    "     " "  "  " Used for REPEATING cell printing from Object phase 2
    Friend SeqExcl As Integer
    Friend ColExcl As Integer

    Friend FormIsShowing As Boolean
    ''' <summary>
    ''' A Boolean starts False, so nothing prints until code sets this flag True.
    ''' </summary>
    Friend PilotsOK As Boolean           'Excel file has pilots array - nothing to print if not True
    Friend Pdisq As Boolean              'Last Pilot disqualified
    ''' <summary>
    ''' Starts False and changes only when code assigns it, so within one instance of the form a
    ''' later run still sees whatever the last run left.
    ''' </summary>
    Friend PhotosAllPrinted As Boolean   ' So any printing of them occurs once
    Friend MakeRankFile As Boolean       'Flag=true if preparing RankMOs.xls for rank tracking reports
    Friend NoRank As Boolean             'Rank and Score values should be empty
    Friend Olist As Boolean              'Total and Previous results listing flag
    Friend ShowWUmsg As Boolean          'Special separate cover sheet
    Friend SF_ThisPlt As Boolean         ' Showing score sheets facility for one pilot
    Friend GoNow As Boolean

    ''' <summary>
    ''' Both start at 0.0, not at the extremes of Double, until code assigns them.
    ''' </summary>
    Friend HiScore As Double
    Friend LoScore As Double
    ''' <summary>
    ''' PaperSize is a class, so this is Nothing until assigned and reading .Height or .Width before
    ''' then throws.
    ''' </summary>
    Friend PprSze As Printing.PaperSize
    ''' <summary>
    ''' Nothing until a brush is assigned. Filling with a Nothing brush throws
    ''' ArgumentNullException.
    ''' </summary>
    Friend PfactColor As Brush           'P factors highlighting
    ''' <summary>
    ''' Nothing until assigned. DrawString with a Nothing font throws ArgumentNullException.
    ''' </summary>
    Friend ScoreFont As Font

#Region "  Print  "


#End Region

End Class
