' Declares the mark-sheet form's designer controls and the Friend fields that hold its working
' state. Each control field is WithEvents, so any Handles clause naming it binds when the field is
' assigned, and nothing fires while the field is still Nothing. The state fields have no
' initialisers: flags start False, strings start as Nothing, and counters and totals start at
' zero. Any code in the assembly can read or change them, so what each one means at a given moment
' depends on the order in which the form's code sets them. The import lets the
' System.Drawing.Printing types be named without their namespace.
Imports System.Drawing.Printing

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Friend Class Frm_PilotMarkSheet
    Inherits System.Windows.Forms.Form


    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Reassigning any of these WithEvents fields detaches the Handles-bound handlers from the old
    ''' object and attaches them to the new one. A control swapped in at run time therefore gets
    ''' those handlers only if it is stored through its field.
    ''' </summary>
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents PrintDialog1 As PrintDialog
    Friend WithEvents PrintDocument1 As Printing.PrintDocument
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    Friend WithEvents Ctx_ContestSettings As ToolStripMenuItem
    Friend WithEvents Ctx_PrintPageSizeAndMargins As ToolStripMenuItem
    Friend WithEvents Ctx_Instructions As ToolStripMenuItem
    Friend WithEvents Ctx_Preview As ToolStripMenuItem
    Friend WithEvents Ctx_Print As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents Ctx_SwapJudges As ToolStripMenuItem
    Friend WithEvents Ctx_SwapPilots As ToolStripMenuItem
    Friend WithEvents Ctx_Save As ToolStripMenuItem
    Friend WithEvents Ctx_BatchPrintToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Ctx_SequenceLocking As ToolStripMenuItem
    Friend WithEvents Output_Preview As ToolStripMenuItem
    Friend WithEvents Output_Print As ToolStripMenuItem
    Friend WithEvents Output_Textfile As ToolStripMenuItem
    Friend WithEvents OutputList As ContextMenuStrip
    Friend WithEvents Btn_Output As Button
    Friend WithEvents Btn_SaveAndClose As Button
    Friend WithEvents Lab_HZonly As Label
    Friend WithEvents Lab_FigInfo As Label
    Friend WithEvents Pnl_DisQual As Panel
    Friend WithEvents Pnl_DisFig As Panel
    Friend WithEvents Ctx_DisqualifyPilot As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As ToolStripSeparator
    Friend WithEvents ToolStripSeparator8 As ToolStripSeparator
    Friend WithEvents Output_NoPens As ToolStripMenuItem
    Friend WithEvents Ctx_ZeroPens As ToolStripMenuItem
    Friend WithEvents Ctx_NextPilotToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Ctx_Logo As ToolStripMenuItem
    Friend WithEvents Ctx_KeyboardOperation As ToolStripMenuItem
    Friend WithEvents PicBx_Keyboard As PictureBox
    ''' <summary>
    ''' Declaring a timer here starts nothing; its handlers run only after it is enabled.
    ''' </summary>
    Friend WithEvents Timer_MarkAssess As Timer
    Friend WithEvents Ctx_Highlight As ToolStripMenuItem
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents OutputToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Menu_Preview As ToolStripMenuItem
    Friend WithEvents Menu_Print As ToolStripMenuItem
    Friend WithEvents Menu_ASCII As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As ToolStripSeparator
    Friend WithEvents Menu_Highlight As ToolStripMenuItem
    Friend WithEvents Menu_Logo As ToolStripMenuItem
    Friend WithEvents Menu_Info As ToolStripMenuItem
    Friend WithEvents Menu_Batch As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator12 As ToolStripSeparator
    Friend WithEvents ToolStripSeparator15 As ToolStripSeparator
    Friend WithEvents ToolStripSeparator6 As ToolStripSeparator
    Friend WithEvents Ctx__Flags As ToolStripMenuItem
    Friend WithEvents Menu_Flags As ToolStripMenuItem
    Friend WithEvents Ctx_Photo As ToolStripMenuItem
    Friend WithEvents Menu_Photo As ToolStripMenuItem
    Friend WithEvents Ctx_MarksReviewReadBack As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator16 As ToolStripSeparator
    Friend WithEvents Ctx_MarksEntryReadBack As ToolStripMenuItem
    Friend WithEvents Ctx_ScoreAdjustment As ToolStripMenuItem
    Friend WithEvents Pan_Marks As Panel
    Friend WithEvents HdrStrip_PilotDetails As Label
    Friend WithEvents Lab_9pt As Label
    Friend WithEvents Lab_FUversion As Label
    Friend WithEvents Lab_FUexpl As Label
    Friend WithEvents Menu_Margins As ToolStripMenuItem
    Friend WithEvents Ctx_Clear As ToolStripMenuItem
    Friend WithEvents Pbx_Lock As PictureBox
    Friend WithEvents Lab_FigNoRight As Label
    Friend WithEvents Panel_Pens As Panel
    Friend WithEvents HdrStrip_Pens As Label
    Friend WithEvents Lab_ZeroPens As Label
    Friend WithEvents Menu_PrintDialog As ToolStripMenuItem
    Friend WithEvents Output_PrintDialog As ToolStripMenuItem
    Friend WithEvents Ctx_PrintDialog As ToolStripMenuItem
    Friend WithEvents UtilitiesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Menu_NextPilot As ToolStripMenuItem
    Friend WithEvents Menu_ZeroPens As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As ToolStripSeparator
    Friend WithEvents Menu_Clear As ToolStripMenuItem
    Friend WithEvents Menu_Disqual As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As ToolStripSeparator
    Friend WithEvents Menu_SwapJudges As ToolStripMenuItem
    Friend WithEvents Menu_SwapPilots As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator17 As ToolStripSeparator
    Friend WithEvents Menu_MarksEntryReadBack As ToolStripMenuItem
    Friend WithEvents Menu_MarksReviewReadBack As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As ToolStripSeparator
    Friend WithEvents Menu_Locking As ToolStripMenuItem
    Friend WithEvents Menu_Defaults As ToolStripMenuItem
    Friend WithEvents Menu_Keyboard As ToolStripMenuItem
    Friend WithEvents Timer_DropList As Timer
    Friend WithEvents Btn_NextPilot As Button
    Friend WithEvents Output_Copies As ToolStripMenuItem
    Friend WithEvents Pan_Copies As Panel
    ''' <summary>
    ''' A NumericUpDown holds a Decimal Value clamped between its Minimum and Maximum. Any Integer
    ''' copy count taken from it needs a conversion, and it can never exceed the configured Maximum.
    ''' </summary>
    Friend WithEvents NUD_Copies As NumericUpDown
    Friend WithEvents Label1 As Label
    Friend WithEvents Btn_CopiesClose As Button
    Friend WithEvents ValidityToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Panel_Scoresheet As Panel
    Friend WithEvents Pbx_Close As PictureBox
    Friend WithEvents Btn_SetValidity As Button
    Friend WithEvents Lab_Validity As Label
    Friend WithEvents Menu_HeldScoreSheetList As ToolStripMenuItem

    ''' <summary>
    ''' None of these fields is reset automatically between pilots. Each one keeps whatever the last
    ''' code wrote until something assigns it again.
    ''' </summary>
    Friend CHZquery As Boolean
    Friend SaveCloseFlag As Boolean                     'Indicates data has been updated to save on exit
    Friend IsUpdated As Boolean                         'Marks entered into records; true flag indicates yet to be saved
    Friend CJ_OK As Boolean
    Friend Disqualified As Boolean                      'Marks pilot Disqualified ie no scores for this pilot
    Friend CtrlDown As Boolean
    Friend NoPrint As Boolean
    Friend SF_Void As Boolean
    Friend T9bad As Boolean
    Friend T10bad As Boolean
    Friend HasComments As Boolean
    Friend CtrlSpace As Boolean
    Friend FormIsOpen As Boolean
    Friend MarksGiven As Boolean                        'cj has given a mark (in K9, K10, or K3)
    Friend PensGiven As Boolean                         'cj has given pens mark(s)
    Friend PenFocussed As Boolean
    Friend PenNonZero As Boolean
    Friend PenZero As Boolean
    Friend TimeSlot As Boolean                          'the timeslot is used
    Friend ZeroPens As Boolean
    Friend ZeroScore As Boolean
    ''' <summary>
    ''' In VB, every name in a comma list before a single As clause takes that type, so Slist and
    ''' Olist are both Boolean.
    ''' </summary>
    Friend Slist, Olist As Boolean
    ''' <summary>
    ''' These strings start as Nothing, not as an empty string. Calling a member such as Length on
    ''' one before it is assigned throws a NullReferenceException.
    ''' </summary>
    Friend CjXf As String
    Friend Com_Ptx As String
    Friend Com_txt As String
    Friend Pilot As String
    Friend Pname As String
    Friend Slock As String                              'sequence lock for existing scoresheets in read-back
    Friend DisqualReason As String
    Friend DeBug As String
    Friend DisqualPilot As String
    Friend tx As String
    Friend MTB1name As String
    Friend PlaceNow As String
    Friend MarkNow As String
    Friend FirstBlankMark As String
    Friend FirstBlankPen As String
    Friend Validity As String
    Friend ZchkThisPilot As String
    ''' <summary>
    ''' The same comma-list rule applies on this line and the following Integer lines. A name added
    ''' anywhere in one of these lists becomes an Integer initialised to 0.
    ''' </summary>
    Friend CKcol, Figs, MarksBlank, PensBlank, TimeBlank, FPsetting As Integer
    Friend CJnum, FigCount, JudgeCount, OvKfacs, counter, DisqualFigNo As Integer
    Friend Pprint, JdgCpbNo, PrevJudge, TtPK, TtOK, ExtraK_Height As Integer
    Friend ExtraP_Height, DisqualSequence, MarksTop, PenTop, SaveAsTop As Integer
    Friend OutputTop, NextPilotTop, SF, SaveStayTop, SwapJmarksTop As Integer
    Friend SwapPmarksTop, Pcopies, ClearTop, ExitTop, ExtraWidth As Integer
    ''' <summary>
    ''' These are 32-bit signed Integers. VB checks integer arithmetic by default, so a sum that
    ''' passes 2,147,483,647 raises an OverflowException rather than wrapping around.
    ''' </summary>
    Friend PenRows, FigMax, Clines, Xp, SeqNo As Integer
    Friend K3figsTtl As Integer
    ''' <summary>
    ''' Totals held as Double can hold fractions exactly when the fraction is a half or a quarter,
    ''' so 7.5 plus 0.5 equals 8 exactly. Tenths are not exact: 0.1 + 0.2 gives 0.30000000000000004,
    ''' so an equality test against 0.3 is False unless the value is rounded first.
    ''' </summary>
    Friend TtlPen, TtlEqM As Double

End Class
