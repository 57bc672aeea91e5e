' Holds the controls and the form-wide state of a Windows Forms form, and handles its creation and
' disposal. Every control field is declared WithEvents so that Handles clauses can bind event
' handlers to it, and the Friend value fields can be read and written by any code in the same
' assembly. Construction runs InitializeComponent first, and disposal releases the components
' container before passing control to the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_JudgeAnalysisIndividual
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Assigning a new object to a WithEvents field detaches the Handles-bound handlers from the
    ''' old object and attaches them to the new one, so replacing a control instance at run time
    ''' keeps its event wiring.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ComboSeq As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LstV_JdgSeq As System.Windows.Forms.ListView
    Friend WithEvents Jname As System.Windows.Forms.ColumnHeader
    Friend WithEvents Jstatus As System.Windows.Forms.ColumnHeader
    Friend WithEvents Btn_ClearAll As System.Windows.Forms.Button
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Nat As System.Windows.Forms.ColumnHeader
    Friend WithEvents Jno As System.Windows.Forms.ColumnHeader
    Friend WithEvents Chk_Sub1 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_Main As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_Sub2 As System.Windows.Forms.CheckBox
    Friend WithEvents Timer_DropList As System.Windows.Forms.Timer
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents UtilitiesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Defaults As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OutputToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Preview As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Print As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Menu_Logo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Highlight As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Info As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Lab_SeqStyle As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents HdrStrip_2 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents HdrStrip_1 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Rad_Level As System.Windows.Forms.RadioButton
    Friend WithEvents Rad_Title As System.Windows.Forms.RadioButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents PreviewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripLogo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Toolstrip_Highlight As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents UserOptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintPageSizeAndMargins As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FairPlayProcessLogsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpSystemToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Menu_Margins As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OutputList As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents OutputPreview As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OutputPrint As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Btn_Output As System.Windows.Forms.Button
    Friend WithEvents Timer_ItemsChecked As System.Windows.Forms.Timer
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Chk_WarmUp As System.Windows.Forms.CheckBox
    Friend WithEvents Btn_CheckAll As System.Windows.Forms.Button
    Friend WithEvents Btn_CloseForm As System.Windows.Forms.Button
    Friend WithEvents Pbx_Lock As System.Windows.Forms.PictureBox
    Friend WithEvents Menu_Locking As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_SeqLocking As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Pbx_WarmUps As System.Windows.Forms.PictureBox
    Friend WithEvents Rad_Number As System.Windows.Forms.RadioButton
    Friend WithEvents Panel4 As System.Windows.Forms.Panel

    ''' <summary>
    ''' These fields get the language defaults until code sets them: Double and Integer start at 0,
    ''' Boolean at False, and String at Nothing rather than an empty string. Code that compares a
    ''' String field before assigning it must allow for Nothing.
    ''' </summary>
    Friend RIbarMax As Double
    Friend IsUpdated As Boolean
    Friend NotNow As Boolean
    Friend MarksOK As Boolean
    Friend JdgMa As Boolean
    Friend JdgSa As Boolean
    Friend JdgAnomaly As Boolean
    Friend Olist As Boolean
    Friend JdgHeader As String
    Friend SeqHeader As String
    Friend spz As String
    Friend Jri As String
    Friend JudgeName As String
    Friend Jteam As String
    ''' <summary>
    ''' VB array bounds are upper indexes, so this array has 6 × 25 = 150 elements, indexed 0 to 5
    ''' by 0 to 24. Every element starts as Nothing.
    ''' </summary>
    Friend JdgAlloc(5, 24) As String
    Friend Level As String
    Friend InclWu As String
    Friend Slock As String
    Friend Figs As Integer
    Friend Oaks As Integer
    Friend Jcnt As Integer
    Friend JdgCpb As Integer
    Friend JdgCpbToAnal As Integer
    Friend Jindx As Integer
    Friend Jnth As Integer
    Friend Pilots As Integer
    Friend LstJdgCpd As Integer
    Friend Pr As Integer
    Friend Ps As Integer
    Friend Pt As Integer
    Friend Jcol As Integer
    Friend Xp As Integer
    Friend TLAsUsed As Integer
    ''' <summary>
    ''' The bound 1 gives two elements, Jlist(0) and Jlist(1), both starting at 0. Index 2 throws
    ''' IndexOutOfRangeException unless the array is resized with ReDim.
    ''' </summary>
    Friend Jlist(1) As Integer
    Friend Jpoint As Integer
    Friend CCJ As Integer
    Friend FP_setting As Integer
    Friend RestartHere As Integer
    Friend NextN As Integer
    Friend Jth As Integer
    Friend SeqSel As Integer
    Friend Nseqs As Integer
    Friend Vp As Integer

    ''' <summary>
    ''' Each WithEvents control field stays Nothing until InitializeComponent creates it. Any setup
    ''' that touches controls must therefore come after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The debugger steps over this method and does not stop in it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False the call comes from the finalizer, and managed objects must not
        ' be touched then. The container may be Nothing if no component was ever added to it, and
        ' AndAlso stops the Dispose call in that case.
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        ' The base call runs whatever the value of disposing, so the form's window handle and
        ' child controls are released even when no container was created.
        MyBase.Dispose(disposing)
    End Sub
End Class
