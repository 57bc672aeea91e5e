' Declares a Windows Forms form as a set of control fields plus plain state fields that the form's
' members and other code in the assembly share. The constructor builds the controls, so
' construction must finish before anything reads a control field. Dispose releases the component
' container only on an explicit dispose, then always runs the base Form cleanup. Every state field
' starts at its type's default value, and nothing in this class assigns them.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class Frm_PilotToMark
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' ToolTip1 is Public but not WithEvents, so no Handles clause can bind to its events, though
    ''' any code holding the form can reach it.
    ''' </summary>
    Public ToolTip1 As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' This field and ComboPilotName are the only Public WithEvents controls. WithEvents means that
    ''' assigning a new control to the field unhooks Handles-bound handlers from the old instance
    ''' and hooks them to the new one.
    ''' </summary>
    Public WithEvents Btn_MakeSheet As System.Windows.Forms.Button
    Public WithEvents ComboPilotName As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Friend controls can be reached from anywhere in the same assembly, but not from outside it.
    ''' </summary>
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Chk_BoxErrors As System.Windows.Forms.CheckBox
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents HelpSystemToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Rad_NameSortLast As System.Windows.Forms.RadioButton
    Friend WithEvents Rad_NameSortFirst As System.Windows.Forms.RadioButton
    Friend WithEvents Chk_Signature As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_PilotNumber As System.Windows.Forms.CheckBox
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Chk_FlyOrdNumber As System.Windows.Forms.CheckBox
    Friend WithEvents ToolStripSeqLocking As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents UtilitiesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Locking As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Info As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Pbx_TeamPTM As System.Windows.Forms.PictureBox
    Friend WithEvents Pbx_PilotPTM As System.Windows.Forms.PictureBox
    Friend WithEvents Lab_TLA_PTM As System.Windows.Forms.Label
    Friend WithEvents Lab_NoPhotoPTM As System.Windows.Forms.Label
    Friend WithEvents Chk_Photo As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_Flags As System.Windows.Forms.CheckBox
    Friend WithEvents Menu_OutputPrint As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip_Flags As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Toolstrip_Highlight As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip_Photo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip_ScoreAdjustment As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Lab_Msgs As System.Windows.Forms.Label
    Friend WithEvents Rad_Title As System.Windows.Forms.RadioButton
    Friend WithEvents Rad_Level As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComboSeqGrp As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Pan_PicAndFlagPTM As System.Windows.Forms.Panel
    Friend WithEvents Lab_NoTeamSetPTM As System.Windows.Forms.Label
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Pan_Info As System.Windows.Forms.Panel
    Friend WithEvents HdrStrip_Select As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ToolStrip_ResultsToPrinter As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip_ResultsToWeb As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Pbx_Lock As System.Windows.Forms.PictureBox
    Friend WithEvents menu_Marks_KeySettings As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Pan_Options As System.Windows.Forms.Panel
    Friend WithEvents Rad_Number As System.Windows.Forms.RadioButton
    Friend WithEvents Rad_PsortBC As System.Windows.Forms.RadioButton
    Friend WithEvents Rad_PsortPnum As System.Windows.Forms.RadioButton
    Friend WithEvents Rad_PsortFO As System.Windows.Forms.RadioButton
    Friend WithEvents Ckb_AddPrefix As System.Windows.Forms.CheckBox
    Friend WithEvents Menu_HeldScoreSheetList As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Lab_NotApproved As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStrip_WebServer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip_ResultsSetup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip_ReportTitle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Menu_OutputWeb As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Pan_PrintAndWeb As System.Windows.Forms.Panel
    Friend WithEvents Combo_SelectReport As System.Windows.Forms.ComboBox
    Friend WithEvents Lab_OutputType As System.Windows.Forms.Label
    Friend WithEvents Btn_Close As System.Windows.Forms.Button
    Friend WithEvents Btn_PrintOrUpload As System.Windows.Forms.Button
    Friend WithEvents Lab_WebRptDetailCheck As System.Windows.Forms.Label
    Friend WithEvents Lab_RptInfoCheck As System.Windows.Forms.Label
    Friend WithEvents Lab_LoginCheck As System.Windows.Forms.Label
    Friend WithEvents Lab_PrtRptDetailCheck As System.Windows.Forms.Label
    Friend WithEvents Chk_ShowHide As System.Windows.Forms.CheckBox
    Friend WithEvents Pbx1 As System.Windows.Forms.PictureBox
    Friend WithEvents Lab_Options As System.Windows.Forms.Label
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' The bounds (7, 1) give indexes 0 to 7 and 0 to 1, so the array holds 8 rows by 2 columns, 16
    ''' strings in all. Each starts as Nothing, and an index such as (8, 0) or (0, 2) throws
    ''' IndexOutOfRangeException.
    ''' </summary>
    Friend PilotDat(7, 1) As String
    ''' <summary>
    ''' Integer fields start at 0 on each new form instance. Being Friend, they can be changed by
    ''' any code in the assembly, so their values depend on whatever touched them last.
    ''' </summary>
    Friend FO_Mk As Integer
    Friend FO_Ct As Integer
    Friend FO_Nf As Integer
    Friend FO_Wu As Integer
    Friend nseq As Integer
    Friend Ptotal As Integer          ' total pilots/teams
    Friend npilots As Integer
    Friend FPsetting As Integer
    ''' <summary>
    ''' String fields start as Nothing rather than holding text until something assigns them.
    ''' </summary>
    Friend SeqGrp As String
    Friend SeqFO As String
    Friend SeqCJnum As Integer
    Friend ConCJnum As Integer
    Friend CJnum As Integer
    Friend LastRepNmbr As Integer
    Friend Slock As String
    Friend SorG As String
    Friend Wups As Integer
    Friend ShownMsg As Integer
    Friend NumSeqs As Integer
    Friend Rad_Set As Integer
    Friend Jdgs As String
    Friend BCnum As String                            ' to set up combo box pilots no/FO/B reg - this flag added
    Friend InclWu As String
    ''' <summary>
    ''' Boolean fields start False for each new instance.
    ''' </summary>
    Friend NoGrpFOstored As Boolean
    Friend SeqGroups As Boolean
    Friend PorW As String
    ''' <summary>
    ''' Nothing in this class sets Error_Exit, so any True value comes from code that sets it on
    ''' this instance.
    ''' </summary>
    Friend Error_Exit As Boolean
    ''' <summary>
    ''' Nothing in this class sets FormIsLoaded, so it reads False on a fresh instance until other
    ''' code assigns it.
    ''' </summary>
    Friend FormIsLoaded As Boolean

    ''' <summary>
    ''' InitializeComponent must run before any control field is used. Until it does, every control
    ''' field is Nothing, and touching one throws NullReferenceException.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Disposing is True on an explicit Dispose call and False when the finalizer calls this
        ' method. In the finalizer case other managed objects may already be finalized, so the
        ' container is left alone.
        If Disposing Then
            ' components can still be Nothing when no container was ever created, and this check
            ' stops a NullReferenceException in that case.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' This call sits outside both If blocks, so the base Form cleanup runs on every path,
        ' including finalization and the case where no container exists.
        MyBase.Dispose(Disposing)
    End Sub

End Class
