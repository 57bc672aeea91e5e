Option Strict Off
Option Explicit On
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices.Marshal
Imports Microsoft.Win32
Imports System.Drawing.Drawing2D

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class Frm_ResultsReportsCreate
    Inherits System.Windows.Forms.Form
    '******************************************************************************************
    ' Form to provide: Options for output results (report) from contest data
    '******************************************************************************************

    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Public on a member of a Friend class still reaches no further than this assembly, so
    ''' ToolTip1 has the same reach as the Friend fields below. A ToolTip shows text for a control
    ''' only after SetToolTip has linked the two.
    ''' </summary>
    Public ToolTip1 As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' WithEvents lets handlers attach through Handles clauses. Assigning a new control to one of
    ''' these fields moves those handlers to the new control and detaches them from the old one.
    ''' </summary>
    Friend WithEvents Combo_Reports As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Setting Checked from code raises CheckedChanged just as a click does, so any handler on
    ''' these boxes also runs while other code fills them in, not only when the user changes them.
    ''' </summary>
    Friend WithEvents Chk_Sponsor As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_Trophy As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_FlagIOC As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_Jury As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_Assistants As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_FlightDirector As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' RadioButtons that share a parent container form one group. Checking one clears the others in
    ''' that container, and the change raises CheckedChanged on both the cleared button and the
    ''' newly checked one.
    ''' </summary>
    Friend WithEvents Rad_RankPC As System.Windows.Forms.RadioButton
    Friend WithEvents Rad_RankScores As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' ShowDialog returns DialogResult.OK only when the user confirms, so printing that follows it
    ''' has to test that result before it starts.
    ''' </summary>
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    ''' <summary>
    ''' The document raises PrintPage once per page and keeps going only while the handler sets
    ''' HasMorePages to True.
    ''' </summary>
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents Btn_UnlinkSeq As System.Windows.Forms.Button
    Friend WithEvents Btn_LinkSeq As System.Windows.Forms.Button
    Friend WithEvents Btn_EditName As System.Windows.Forms.Button
    Friend WithEvents Btn_AddNew As System.Windows.Forms.Button
    Friend WithEvents Chk_AcReg As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_AcType As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' A ContextMenuStrip opens on a right-click only over controls whose ContextMenuStrip property
    ''' points to it. Anywhere else it appears only when code calls its Show method.
    ''' </summary>
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStrip_UserOptions As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Toolstrip_Margins As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip_HelpSystem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A Label treats an ampersand in its Text as an access-key marker unless UseMnemonic is False.
    ''' Text holding "&amp;" then shows an underline and loses the ampersand.
    ''' </summary>
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Chk_Header As System.Windows.Forms.CheckBox
    Friend WithEvents ToolStrip_Preview As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip_Print As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStrip_AddNewReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Chk_OtherKeyStaff As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_Sex As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_PilotNumber As System.Windows.Forms.CheckBox
    Friend WithEvents Lab_SeqExcl As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Chk_InclSeq As System.Windows.Forms.CheckBox
    Friend WithEvents Rad_RepSortNum As System.Windows.Forms.RadioButton
    Friend WithEvents Rad_RepSortAlph As System.Windows.Forms.RadioButton
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents OutputMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Output_Preview As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Output_Print As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Chk_MemChap As System.Windows.Forms.CheckBox
    Friend WithEvents ToolStrip_LogoPrinting As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents UtilitiesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Defaults As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OutputToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Preview As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Print As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Logo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Info As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_NewReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_EditTitle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip_EditTitle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' SubItems(0) is the item's own Text, so index 0 is the first column and later subitems follow
    ''' the Columns order. SelectedIndices is empty when nothing is selected, and reading
    ''' SelectedIndices(0) then throws ArgumentOutOfRangeException.
    ''' </summary>
    Friend WithEvents LstV_Seq As System.Windows.Forms.ListView
    ''' <summary>
    ''' A ListView item's subitems line up with columns by their index in the Columns collection,
    ''' not by the order these header fields are declared.
    ''' </summary>
    Friend WithEvents Level As System.Windows.Forms.ColumnHeader
    Friend WithEvents SeqName As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_Hdr As System.Windows.Forms.ColumnHeader
    Friend WithEvents CalcStyle As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' A ColumnHeader Width of -1 sizes the column to its longest item and -2 sizes it to the
    ''' header text. Any other value is a fixed width in pixels.
    ''' </summary>
    Friend WithEvents SeqSelRank As System.Windows.Forms.ColumnHeader
    Friend WithEvents Include As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Chk_ProvFinal As System.Windows.Forms.CheckBox
    Friend WithEvents SequenceNo As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' Hiding a Panel hides every control inside it. While the panel is hidden, each child's
    ''' Visible property reads False even when the child's own setting is True.
    ''' </summary>
    Friend WithEvents Pan_Footer As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents HdrStrip_1 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents HdrStrip_2 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents HdrStrip_3 As System.Windows.Forms.Label
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents HdrStrip_4 As System.Windows.Forms.Label
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents HdrStrip_5 As System.Windows.Forms.Label
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Menu_Margins As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Btn_Output As System.Windows.Forms.Button
    Friend WithEvents Lab_WebRef As System.Windows.Forms.Label
    Friend WithEvents OutputList As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents OutputPreview As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OutputPrint As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A menu item with DropDownItems opens its submenu when clicked and still raises its own Click
    ''' event, so a handler placed there also runs before any submenu choice.
    ''' </summary>
    Friend WithEvents SortingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_SortSeqNo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_SortLevel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_SortTitle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_SortHeader As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_SortCalcMethod As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_SortColOrder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_SortIncluded As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Assigning a new Image to a PictureBox does not dispose the image it held before. The box
    ''' draws only what it is given, laid out by its SizeMode setting.
    ''' </summary>
    Friend WithEvents Pbox_Bronze As System.Windows.Forms.PictureBox
    Friend WithEvents Pbox_Silver As System.Windows.Forms.PictureBox
    Friend WithEvents Pbox_Gold As System.Windows.Forms.PictureBox
    Friend WithEvents Lab_MedalsInfo As System.Windows.Forms.Label
    Friend WithEvents Menu_PrintDialog As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Output_PrintDialog As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip_PrintDialog As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Pan_EdgeDown As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Lab_HeightExt As System.Windows.Forms.Label
    ''' <summary>
    ''' Windows Forms timers tick on the UI thread, so their handlers can touch controls directly,
    ''' but the form stalls while a handler runs. Ticks arrive only while Enabled is True.
    ''' </summary>
    Friend WithEvents Timer_DropList As System.Windows.Forms.Timer
    Friend WithEvents Label10 As System.Windows.Forms.Label
    ''' <summary>
    ''' With ThreeState True a CheckBox can sit in Indeterminate, where Checked still reads True.
    ''' Only CheckState tells that third state apart from a plain check.
    ''' </summary>
    Friend WithEvents Chk_AllSeqK As System.Windows.Forms.CheckBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Btn_CloseForm As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Lab_SeqLockInfo As System.Windows.Forms.Label
    Friend WithEvents Menu_SeqLock As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip_SequenceLocking As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents SaveList As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Menu_SaveStay As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_SaveExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Menu_DiscardExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip_SaveStay As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip_SaveExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip_DiscardExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' Interval is in milliseconds and must be greater than zero. The first Tick comes one full
    ''' Interval after the timer is enabled, not at once.
    ''' </summary>
    Friend WithEvents Timer_NonActiveMessage As System.Windows.Forms.Timer
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents Pan_MFsettings As System.Windows.Forms.Panel
    Friend WithEvents Btn_MFgo As System.Windows.Forms.Button
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Chk_MenOnly As System.Windows.Forms.CheckBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Chk_WomenOnly As System.Windows.Forms.CheckBox
    Friend WithEvents Rad_RankAllPilots As System.Windows.Forms.RadioButton
    Friend WithEvents Rad_RankGender As System.Windows.Forms.RadioButton
    Friend WithEvents Chk_MandF As System.Windows.Forms.CheckBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Pbx_MfArrow As System.Windows.Forms.PictureBox
    Friend WithEvents Pan_BestXseqs As System.Windows.Forms.Panel
    Friend WithEvents Pbx_BestxArrow As System.Windows.Forms.PictureBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Rad_Percent As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Only radio buttons in the same container clear one another, so pairs placed in different
    ''' panels can each keep one button checked at the same time.
    ''' </summary>
    Friend WithEvents Rad_Score As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Value is a Decimal. Because Option Strict is Off, assigning it to an Integer compiles
    ''' without a cast and rounds halves to even, so 2.5 becomes 2 and 3.5 becomes 4.
    ''' </summary>
    Friend WithEvents UpDown_BestX As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Btn_BestXgo As System.Windows.Forms.Button
    Friend WithEvents Lab_BestXtext As System.Windows.Forms.Label
    Friend WithEvents Btn_Discard As System.Windows.Forms.Button
    Friend WithEvents Menu_TitleEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Pan_JnrRkySettings As System.Windows.Forms.Panel
    Friend WithEvents Pbx_JnrRkyArrow As System.Windows.Forms.PictureBox
    Friend WithEvents Btn_JuniorRookieGo As System.Windows.Forms.Button
    Friend WithEvents Panel18 As System.Windows.Forms.Panel
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Chk_AllPilots As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_Junior As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_Rookie As System.Windows.Forms.CheckBox
    Friend WithEvents Btn_MFExit As System.Windows.Forms.Button
    Friend WithEvents Btn_JuniorRookieExit As System.Windows.Forms.Button
    Friend WithEvents Rad_JRcolNo As System.Windows.Forms.RadioButton
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Rad_JRcolYes As System.Windows.Forms.RadioButton
    Friend WithEvents Chk_JunRkySetting As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_BestX As System.Windows.Forms.CheckBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents Rad_TrueRank As System.Windows.Forms.RadioButton
    Friend WithEvents Rad_JRrank As System.Windows.Forms.RadioButton
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Chk_MFsetting As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' The fields below start at zero, False or Nothing when an instance of the form is created.
    ''' They keep their values only for the life of that instance.
    ''' </summary>
    Friend SeqSelectedLast As Integer
    ''' <summary>
    ''' This string starts as Nothing. VB's = operator treats Nothing and "" as equal and
    ''' Len(Nothing) is 0, but calling a String method such as Trim on it throws
    ''' NullReferenceException.
    ''' </summary>
    Friend FstWebFname As String
    Friend HorsDisqUnmk As String
    Friend GSB As String
    ''' <summary>
    ''' The junior/rookie and gender setting texts, filled in Load.
    ''' </summary>
    Friend JRtxt(6) As String
    Friend Msg As String
    ''' <summary>
    ''' A VB array bound is the highest index, so MFtxt holds five strings, 0 through 4, while JRtxt
    ''' holds seven, 0 through 6. Any entry not assigned stays Nothing.
    ''' </summary>
    Friend MFtxt(4) As String
    Friend Rseqs As String
    ''' <summary>
    ''' Like the other Booleans here, this flag starts False. Any code that waits for it to be True
    ''' does nothing until another member of the form sets it.
    ''' </summary>
    Friend ComboUpdate1stTime As Boolean
    Friend ExitNow As Boolean
    Friend IsUpdated As Boolean
    Friend NoComboUpdate As Boolean
    Friend MeShown As Boolean
    Friend Slist As Boolean
    Friend Olist As Boolean
    ''' <summary>
    ''' PrintDocument raises BeginPrint once before the first PrintPage of each run. Each preview or
    ''' print starts a new run, so counters kept across PrintPage calls carry over from the last run
    ''' unless that event or the caller resets them.
    ''' </summary>
    Friend Mlines As Integer
    Friend RepSelLast As Integer
    Friend PageNum As Integer
    ''' <summary>
    ''' Integer is 32-bit and VB checks arithmetic by default, so a count going past 2,147,483,647
    ''' throws OverflowException rather than wrapping to a negative number.
    ''' </summary>
    Friend NumRecs As Integer
    Friend NumLkd As Integer
    Friend RecRec As Integer
    Friend NumSeqs As Integer
    Friend FilSeqs As Integer
    Friend LastRepNo As Integer
    Friend RestartHere As Integer
    Friend RevRept As Integer
    Friend SeqNo As Integer
    Friend SeqsLinked As Integer
    ''' <summary>
    ''' Unlike the Friend fields around it, this one is Private, so only code in this class, across
    ''' all its partial files, can read or set it.
    ''' </summary>
    Private bx As Integer


End Class
