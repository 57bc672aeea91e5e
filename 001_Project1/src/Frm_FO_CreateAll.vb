<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_FO_CreateAll
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' ToolStrip_, Menu_ and Output_ items with matching names are separate objects; setting
    ''' Checked or Enabled on one leaves the others unchanged.
    ''' </summary>
    Friend WithEvents ToolStrip_CSV As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' WinForms timers raise Tick on the UI thread through the message loop, so handlers may touch
    ''' controls directly, but a tick cannot run while another handler is busy unless the loop is
    ''' pumped, for example by Application.DoEvents.
    ''' </summary>
    Friend WithEvents Timer_LabCopyPaste As System.Windows.Forms.Timer
    Friend WithEvents ToolStrip_Print As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip_Preview As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LstV_FlyOrd As System.Windows.Forms.ListView
    Friend WithEvents Order As System.Windows.Forms.ColumnHeader
    Friend WithEvents Pno As System.Windows.Forms.ColumnHeader
    Friend WithEvents PtLev As System.Windows.Forms.ColumnHeader
    Friend WithEvents PilotName As System.Windows.Forms.ColumnHeader
    Friend WithEvents HorsDeConc As System.Windows.Forms.ColumnHeader
    Friend WithEvents AcType As System.Windows.Forms.ColumnHeader
    Friend WithEvents AcReg As System.Windows.Forms.ColumnHeader
    Friend WithEvents Repeats As System.Windows.Forms.ColumnHeader
    Friend WithEvents Team As System.Windows.Forms.ColumnHeader
    Friend WithEvents Lab_RandomSorts As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Menu_InclCutPilots As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_ShowPnum As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Menu_Highlight As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Info As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Pan_RevRandCopy As System.Windows.Forms.Panel
    Friend WithEvents Btn_Reverse As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Btn_Randomise As System.Windows.Forms.Button
    Friend WithEvents Pan_FOchange As System.Windows.Forms.Panel
    Friend WithEvents Btn_WarmUp As System.Windows.Forms.Button
    Friend WithEvents Btn_First As System.Windows.Forms.Button
    Friend WithEvents Btn_Last As System.Windows.Forms.Button
    Friend WithEvents Btn_Up As System.Windows.Forms.Button
    Friend WithEvents Btn_Down As System.Windows.Forms.Button
    Friend WithEvents Btn_CutPilots As System.Windows.Forms.Button
    Friend WithEvents Btn_AddRank As System.Windows.Forms.Button
    Friend WithEvents ToolStrip_AddAllCutPilots As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer_DragStart As System.Windows.Forms.Timer
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents ToolStrip_SaveClose As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer_ClearUp As System.Windows.Forms.Timer
    Friend WithEvents CtxMenuRightClick As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStrip_Web As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip_CutAllPilots As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStrip_Logo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip_PrintPageSizeAndMargins As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip_UserOptions As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip_Highlight As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip_ShowPnum As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip_InclCutPilots As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip_HelpSystem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Timer_NotNow As System.Windows.Forms.Timer
    Friend WithEvents Menu_Logo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Menu_CSV As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel_BtmOfForm As System.Windows.Forms.Panel
    Friend WithEvents Pan_MultiSeparation As System.Windows.Forms.Panel
    ''' <summary>
    ''' Value is Decimal; converting it to Integer rounds to the nearest even number (2.5 becomes
    ''' 2), and setting Value outside Minimum..Maximum throws ArgumentOutOfRangeException.
    ''' </summary>
    Friend WithEvents NUD_SepPilots As System.Windows.Forms.NumericUpDown
    Friend WithEvents Chk_MultiPilot As System.Windows.Forms.CheckBox
    Friend WithEvents Btn_TestMulti As System.Windows.Forms.Button
    Friend WithEvents Btn_Deselect As System.Windows.Forms.Button
    Friend WithEvents Menu_Defaults As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Menu_CutAllPilots As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_WebFO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Menu_Print As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Preview As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OutputToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_RebuildConsecutive As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_AddAllCutPilots As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UtilitiesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ComboSeq As System.Windows.Forms.ComboBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Rad_Level As System.Windows.Forms.RadioButton
    Friend WithEvents Rad_Title As System.Windows.Forms.RadioButton
    Friend WithEvents Menu_InclWUpilots As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Lab_FoCopyPaste As System.Windows.Forms.Label
    Friend WithEvents Menu_Locking As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CtxMenu_Locking As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMultipleFO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_OutputMultiple As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Menu_DeleteThisFO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip_DeleteThisFO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Lab_Rsortstxt As System.Windows.Forms.Label
    Friend WithEvents FunkSeq As System.Windows.Forms.ColumnHeader
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Menu_Flags As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStrip_Flags As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Margin As ToolStripMenuItem
    Friend WithEvents Pbx_Lock As PictureBox
    Friend WithEvents OutputList As ContextMenuStrip
    Friend WithEvents Output_Preview As ToolStripMenuItem
    Friend WithEvents Output_Print As ToolStripMenuItem
    Friend WithEvents OutputMultiple As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As ToolStripSeparator
    Friend WithEvents OutputWeb As ToolStripMenuItem
    Friend WithEvents OutputCSV As ToolStripMenuItem
    Friend WithEvents Combo_RandHandle As ComboBox
    Friend WithEvents Btn_Output As Button
    Friend WithEvents Btn_CloseForm As Button
    Friend WithEvents LstV_Multis As ListView
    Friend WithEvents AcInfo As ColumnHeader
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Pan_Multi As Panel
    Friend WithEvents NmbrOf As ColumnHeader
    Friend WithEvents Ident As ColumnHeader
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Menu_Dialog As ToolStripMenuItem
    Friend WithEvents Output_Dialog As ToolStripMenuItem
    Friend WithEvents ToolStrip_Dialog As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As ToolStripSeparator
    Friend WithEvents Pan_EdgeDown As Panel
    Friend WithEvents PictureBox2 As PictureBox
    ''' <summary>
    ''' Timer is unqualified here, unlike the fully qualified timers above, so it resolves through
    ''' imports; importing System.Timers or System.Threading into this file would make the name
    ''' ambiguous.
    ''' </summary>
    Friend WithEvents Timer_DropList As Timer
    Friend WithEvents Pan_Version As Panel
    Friend WithEvents Panel1 As Panel
    ''' <summary>
    ''' The same Decimal conversion and range rules as NUD_SepPilots apply.
    ''' </summary>
    Friend WithEvents UpDn_NewVer As NumericUpDown
    Friend WithEvents Label9 As Label
    Friend WithEvents Lab_VerCurrent As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Btn_VerDiscard As Button
    Friend WithEvents Btn_VerSave As Button
    Friend WithEvents ToolStrip_SetVersion As ToolStripMenuItem
    Friend WithEvents Menu_SetVersion As ToolStripMenuItem
    Friend WithEvents SaveList As ContextMenuStrip
    Friend WithEvents Menu_SaveStay As ToolStripMenuItem
    Friend WithEvents Menu_SaveExit As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As ToolStripSeparator
    Friend WithEvents Menu_DiscardExit As ToolStripMenuItem
    Friend WithEvents Menu_MsgOnAgain As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator12 As ToolStripSeparator
    Friend WithEvents Rad_Number As RadioButton
    Friend WithEvents ToolStripSeparator14 As ToolStripSeparator
    Friend WithEvents Menu_CopyThisFO As ToolStripMenuItem
    Friend WithEvents Menu_PasteCopiedFO As ToolStripMenuItem
    Friend WithEvents OutputTextFile As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator15 As ToolStripSeparator
    Friend WithEvents Menu_TextFile As ToolStripMenuItem
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Menu_TitleEdit As ToolStripMenuItem


    Friend DragIndex As Integer             'listview drag variables/arrays
    Friend DropIndex As Integer             'used in Frm_FO_CreateAll and preceded by GrpInf... that are calculated therein
    Friend GroupNum As Integer              '  and used in Frm_RoundEdit - Not moveable to the _Vars file
    Friend Item As Integer                  'used as Item = LstV_FltOrder.Items.ItemUnderMousePointer(e.X, e.Ý).DisplayIndex
    Friend Sel_Count As Integer
    ''' <summary>
    ''' This dynamic array, like the others below, is Nothing until ReDim or assignment; UBound or
    ''' For Each on one that was never sized throws, so test Is Nothing first.
    ''' </summary>
    Friend ItemsSelected() As Integer
    ''' <summary>
    ''' For example, with IntExtNum(1) = 2, PilotsInEvent(ActiveEvent) = 30 and IntExtNum(2) = 3,
    ''' LastLine is 35.
    ''' </summary>
    Friend LastLine As Integer      'set to IntExtNum(1) + PilotsInEvent(ActiveEvent) + IntExtNum(2)
    '                                  which is the line number of the last entry in the listview before the pilots
    '                                  after adding N/A pilots to pad out the arrays (NOT the last line of the actual Fly Order)
    Friend ShownMsg As Integer
    Friend PsRanked As Integer
    Friend PsCut As Integer
    Friend Ptr As Integer
    Friend Xloc1 As Integer
    Friend Yloc1 As Integer
    Friend NumWups As Integer
    Friend NumHCs As Integer
    Friend NumInFo As Integer
    Friend NumSeqs As Integer
    Friend SeqsToPrint As Integer
    Friend TabLine As Integer
    Friend FOverNo As Integer

    Friend CopiedLevels() As String
    Friend LevelsToPaste() As String
    Friend Copy_FO As String
    Friend Paste_FO As String
    Friend DragPname As String              'text of the Pilot details being dragged (not moveable to the _Vars file)

    ''' <summary>
    ''' The t1_ set mirrors these suffixes but has no counterpart to ComboItem, which sits among the
    ''' t0_ fields.
    ''' </summary>
    Friend t0_lev As String
    Friend t0_nam As String
    Friend t0_hoc As String
    Friend ComboItem As String
    Friend t0_act As String
    Friend t0_acr As String
    Friend t0_mlt As String
    Friend t0_tea As String

    Friend t1_lev As String
    Friend t1_nam As String
    Friend t1_hoc As String
    Friend t1_act As String
    Friend t1_acr As String
    Friend t1_mlt As String
    Friend t1_tea As String

    Friend GrpTitle As String        'didcated variable for working with individual GrpTitles (not moveable to the _Vars file)
    Friend GrpHdr1 As String         '    "
    Friend GrpHdr2 As String         '    "
    Friend GrpHdr3 As String         '    "
    Friend FO_Str As String          'used for creating a string set from a list, using VBCrLf as a separator
    Friend HcFlag As String          '    "

    Friend Btn_Pressed As String
    Friend FOverChr As String
    Friend ComboSGtxt As String
    Friend InclWu As String     'string used to flag inclusion (default) on non-inclusion of warm-up figures IN CONSEC

    ''' <summary>
    ''' Starts False, as do all the Boolean flags below, so any check on it treats the form as not
    ''' yet shown until code sets it.
    ''' </summary>
    Friend FormIsLoaded As Boolean          'flag to show that the form is shown and avoids, in particular, the timer.tick function from being triggered
    Friend NotNow As Boolean                'Allows change to RadioCheck events to be cancelled because of there destructive nature
    Friend NoFsNow As Boolean               'flag to prevent list click from initiating a failsafe save as the list is built
    Friend IsUpdated As Boolean             'Shows that the FO on the display IS UPDATED, so no need to save on exit. [Replaces OpenNowDraw] Needed to be flagged on the main form
    Friend PfoExceedsPilots As Boolean      'Flag to show that the required number of F/O exceeds the number of pidots available
    Friend SomeMultis As Boolean            'Flag to show that there are multi-pilot aircraft shown in the list of pilots
    Friend SomeFO As Boolean                'flag to show that the list contains some f/o pilots
    Friend SomeBlanks As Boolean
    Friend PrintMultiFO As Boolean          'Flag to show that the list is to be printed as a Multi- when outputting the printed FO
    Friend AllCut As Boolean                'flag to show that ALL pilots have been cut-off
    Friend RtestHC As Boolean
    Friend HaveMults As Boolean
    Friend SetSaveReqd As Boolean      'flag to show that a failsafe action requires saving.
    Friend FordProb As Boolean       'flag to show that there is either a screen max area (Ford Galaxy) OR blocked screen above the display
    Friend BtnSaveCloseClicked As Boolean
    Friend Olist As Boolean     'Flag to show whether this drag procedure is being used for dagging pilots
    Friend Slist As Boolean     'Flag to show whethre this drag procedure is being used for dragging sequences (rounds)
    Friend DupLevProb As Boolean    'flag to show that a very unusual level name is being used - Version 5.2.xxxx.yyyy and above

    ''' <summary>
    ''' DragSource and DragDest start as Nothing; compare them with Is, since ListView does not
    ''' define the = operator.
    ''' </summary>
    Friend DragSource As ListView 'listview where items are dragged from
    Friend DragDest As ListView   'target listview where items are dragged to
    Friend LV_item As ListViewItem
    ''' <summary>
    ''' Color is a structure, so an unset field holds Color.Empty, not Black. Color equality also
    ''' compares the name, so Color.Red does not equal Color.FromArgb(255, 0, 0); compare ToArgb
    ''' values when only the colour matters.
    ''' </summary>
    Friend SeqGrpColour As Color
    Friend LastColour As Color
    ''' <summary>
    ''' SelectedListViewItemCollection is a live view of its ListView's current selection, not a
    ''' copy, so clearing, reselecting or reordering items changes what this field returns; copy the
    ''' items out before altering the list while walking it.
    ''' </summary>
    Friend LstV_sel As ListView.SelectedListViewItemCollection


End Class
