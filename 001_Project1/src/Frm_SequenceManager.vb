Imports System.Drawing.Printing
Imports System.Runtime.InteropServices

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_SequenceManager
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Controls are declared WithEvents so that handlers with Handles clauses stay attached.
    ''' Assigning a different control to one of these fields detaches those handlers from the old
    ''' control and attaches them to the new one. Setting a field to Nothing leaves the handlers
    ''' attached to no control.
    ''' </summary>
    Friend WithEvents Btn_SeqAdd As System.Windows.Forms.Button
    Friend WithEvents Btn_Clear As System.Windows.Forms.Button
    ''' <summary>
    ''' A ToolTip shows text for a control only after SetToolTip has been called for that control.
    ''' Declaring it WithEvents lets handlers for its Popup or Draw events attach through Handles
    ''' clauses.
    ''' </summary>
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents Label27 As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents Label7 As Label
    ''' <summary>
    ''' The column headers declared below belong to this ListView. Their order in its Columns
    ''' collection sets which SubItem index each column shows, so adding or reordering columns
    ''' shifts those indexes.
    ''' </summary>
    Friend WithEvents LstV_Seq As System.Windows.Forms.ListView
    ''' <summary>
    ''' A ColumnHeader field only names the column object. The heading shown comes from its Text
    ''' property, and each cell's value comes from the SubItem at the column's position, so renaming
    ''' this field changes neither.
    ''' </summary>
    Friend WithEvents Lev As System.Windows.Forms.ColumnHeader
    Friend WithEvents SeqTitle As System.Windows.Forms.ColumnHeader
    Friend WithEvents PrintDialog1 As PrintDialog
    ''' <summary>
    ''' PrintDocument raises PrintPage once per page. The handler must set HasMorePages to True to
    ''' get a further page, and printing ends after the first page whose handler leaves it False.
    ''' </summary>
    Friend WithEvents PrintDocument1 As Printing.PrintDocument
    Friend WithEvents Active As System.Windows.Forms.ColumnHeader
    Friend WithEvents RepHdr As System.Windows.Forms.ColumnHeader
    Friend WithEvents KfStyle As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' SelectedIndex is -1 and SelectedItem is Nothing while no entry is chosen, so code reading
    ''' either must handle the case where nothing is selected.
    ''' </summary>
    Friend WithEvents Combo_RepHdr As ComboBox
    Friend WithEvents Label1 As Label
    ''' <summary>
    ''' Text is a String, so a number typed here has to be parsed before use. An empty or
    ''' non-numeric entry makes Integer.Parse throw, while Integer.TryParse returns False and leaves
    ''' zero in its output.
    ''' </summary>
    Friend WithEvents Txt_MaxK2 As TextBox
    Friend WithEvents Lab_MaxK2 As Label
    Friend WithEvents K2Max As ColumnHeader
    Friend WithEvents FPset As ColumnHeader
    ''' <summary>
    ''' A ContextMenuStrip appears only when it is assigned to a control's ContextMenuStrip property
    ''' or opened with Show. The same holds for OutputList and SaveList.
    ''' </summary>
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    Friend WithEvents Ctx_UserOptions As ToolStripMenuItem
    Friend WithEvents Ctx_SizeAndMargins As ToolStripMenuItem
    Friend WithEvents Ctx_HelpSystem As ToolStripMenuItem
    Friend WithEvents Toolstrip_Preview As ToolStripMenuItem
    Friend WithEvents Toolstrip_Print As ToolStripMenuItem
    ''' <summary>
    ''' A separator only draws a dividing line, but it still occupies a place in its menu's Items
    ''' collection. Adding or removing one shifts the positions of the items after it.
    ''' </summary>
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents Ctx_Locking As ToolStripMenuItem
    Friend WithEvents OutputList As ContextMenuStrip
    Friend WithEvents Output_Preview As ToolStripMenuItem
    Friend WithEvents Output_Print As ToolStripMenuItem
    Friend WithEvents Combo_SeqName As ComboBox
    Friend WithEvents Ctx_Logo As ToolStripMenuItem
    ''' <summary>
    ''' Radio buttons with AutoCheck clear one another only when they share a parent container. Each
    ''' pair, such as the Raw/FPS pair and the warm-up pair, therefore has to sit in its own shared
    ''' container, apart from the others, for each choice to stay independent.
    ''' </summary>
    Friend WithEvents Rad_CJnscoring As RadioButton
    Friend WithEvents Rad_CJscoring As RadioButton
    ''' <summary>
    ''' CheckedChanged fires when Checked is set from code as well as from a click. Assigning it
    ''' while loading values therefore runs the same handlers a user change would run.
    ''' </summary>
    Friend WithEvents Chk_Active As CheckBox
    Friend WithEvents Btn_EditSeq As Button
    Friend WithEvents Panel_DoWork As Panel
    Friend WithEvents Lab_MaxKinstr As Label
    Friend WithEvents Ctx_Highlight As ToolStripMenuItem
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents OutputToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Menu_Preview As ToolStripMenuItem
    Friend WithEvents Menu_Print As ToolStripMenuItem
    Friend WithEvents Menu_Logo As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As ToolStripSeparator
    Friend WithEvents Menu_Highlight As ToolStripMenuItem
    Friend WithEvents UtilitiesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Menu_Defaults As ToolStripMenuItem
    Friend WithEvents Menu_Info As ToolStripMenuItem
    Friend WithEvents Menu_Locking As ToolStripMenuItem
    Friend WithEvents Btn_FPSvsRaw As Button
    ''' <summary>
    ''' An ImageList supplies images by index or key. A ListView item whose image index lies beyond
    ''' the list's last image shows no picture.
    ''' </summary>
    Friend WithEvents ImageList_Lock As ImageList
    Friend WithEvents Lock As ColumnHeader
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Rad_FPSystem As RadioButton
    Friend WithEvents Rad_RawMarks As RadioButton
    Friend WithEvents Lab_FPSCJ As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents SeqNo As ColumnHeader
    Friend WithEvents Label4 As Label
    Friend WithEvents GpBox_ChiefJudge As GroupBox
    Friend WithEvents GpBox_CalcStyle As GroupBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents HdrStrip_1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Lab_RawOrFPS_1 As Label
    Friend WithEvents Lab_RawOrFPS_2 As Label
    Friend WithEvents Menu_Margins As ToolStripMenuItem
    Friend WithEvents Label9 As Label
    Friend WithEvents Btn_Output As Button
    Friend WithEvents Label10 As Label
    Friend WithEvents Menu_Import As ToolStripMenuItem
    Friend WithEvents Pan_MaxKinst1 As Panel
    Friend WithEvents Label11 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents SortingToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Menu_SortSeqNo As ToolStripMenuItem
    Friend WithEvents Menu_SortLevel As ToolStripMenuItem
    Friend WithEvents Menu_SortTitle As ToolStripMenuItem
    Friend WithEvents Menu_SortActive As ToolStripMenuItem
    Friend WithEvents Menu_SortHeader As ToolStripMenuItem
    Friend WithEvents Menu_SortKstyle As ToolStripMenuItem
    Friend WithEvents Menu_SortMaxK As ToolStripMenuItem
    Friend WithEvents Menu_SortCalcMethod As ToolStripMenuItem
    Friend WithEvents Menu_PrintDialog As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents ToolStrip_PrintDialog As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As ToolStripSeparator
    Friend WithEvents Output_PrintDialog As ToolStripMenuItem
    Friend WithEvents Pan_EdgeDown As Panel
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Label13 As Label
    Friend WithEvents Label14 As Label
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread every Interval milliseconds while Enabled
    ''' is True. A handler meant to run once must stop or disable the timer itself.
    ''' </summary>
    Friend WithEvents Timer_DropList As Timer
    Friend WithEvents Timer_LineSel As Timer
    Friend WithEvents Menu_SortLock As ToolStripMenuItem
    Friend WithEvents Btn_CloseForm As Button
    Friend WithEvents SaveList As ContextMenuStrip
    Friend WithEvents Menu_SaveStay As ToolStripMenuItem
    Friend WithEvents Menu_SaveExit As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents Menu_DiscardExit As ToolStripMenuItem
    Friend WithEvents ToolStrip_SaveStay As ToolStripMenuItem
    Friend WithEvents ToolStrip_SaveExit As ToolStripMenuItem
    Friend WithEvents ToolStrip_DiscardExit As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As ToolStripSeparator
    Friend WithEvents WarmUp As ColumnHeader
    Friend WithEvents Label15 As Label
    Friend WithEvents Menu_SortWarmUp As ToolStripMenuItem
    Friend WithEvents Label17 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Rad_WUinclude As RadioButton
    Friend WithEvents Rad_WUexclude As RadioButton
    Friend WithEvents Menu_Help As ToolStripMenuItem
    Friend WithEvents Menu_RawOrFPS As ToolStripMenuItem
    Friend WithEvents Menu_ScoreOrNscoreCJ As ToolStripMenuItem
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Label16 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents Menu_TitleEdit As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As ToolStripSeparator

    ''' <summary>
    ''' These fields are Friend, so any code in the assembly can read and write them, not only this
    ''' form. Renaming them or changing what they hold affects callers outside this class.
    ''' </summary>
    Friend Slist As Boolean
    Friend Olist As Boolean

    ''' <summary>
    ''' Until assigned, Boolean fields start False and Integer fields start at zero. MouseDownPoint
    ''' starts at the point (0, 0).
    ''' </summary>
    Friend IsUpdated As Boolean
    Friend WasPink As Boolean
    ''' <summary>
    ''' Point is a structure, so assigning MouseDownPoint to a local or passing it ByVal copies it.
    ''' Changes made through that copy leave the field unchanged.
    ''' </summary>
    Friend MouseDownPoint As Point
    Friend Level As Integer

    ''' <summary>
    ''' MsdnY and Ms_NewPt are plain Integers rather than Points, so each holds one number and no
    ''' X/Y pair.
    ''' </summary>
    Friend MsdnY As Integer
    Friend Ms_NewPt As Integer
    Friend nseq As Integer
    Friend ReStartHere As Integer
    Friend SeqCount As Integer

    ''' <summary>
    ''' If this holds a ListView item index, its starting value of zero is also the index of the
    ''' first row. Zero alone therefore cannot show that no line has been edited.
    ''' </summary>
    Friend LstvLineEdited As Integer

End Class
