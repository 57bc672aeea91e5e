' Declares the controls and shared state of a Windows Forms dialog as a designer-generated partial
' class. Every control field is declared WithEvents, so any method in the class that names one in
' a Handles clause is wired to that control's events. The plain fields after the controls hold
' flags, counters and texts that the form's event handlers share between calls.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_ProcMarkSheets
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because of WithEvents, assigning a new ComboBox to this field detaches any Handles-bound
    ''' handlers from the old instance and attaches them to the new one.
    ''' </summary>
    Friend WithEvents ComboSeq As ComboBox
    Friend WithEvents PrintDocument1 As Printing.PrintDocument
    Friend WithEvents PrintDialog1 As PrintDialog
    Friend WithEvents Opt_PsortAcReg As RadioButton
    Friend WithEvents Opt_PsortSname As RadioButton
    Friend WithEvents Opt_PsortFname As RadioButton
    Friend WithEvents Label2 As Label
    Friend WithEvents LstV_Pmark As ListView
    ''' <summary>
    ''' These three ColumnHeader fields use the fully qualified type name while most controls here
    ''' do not, but both forms name the same System.Windows.Forms types.
    ''' </summary>
    Friend WithEvents PilotNum As System.Windows.Forms.ColumnHeader
    Friend WithEvents PilotName As System.Windows.Forms.ColumnHeader
    Friend WithEvents AcReg As System.Windows.Forms.ColumnHeader
    Friend WithEvents Opt_PsortPnum As RadioButton
    Friend WithEvents Btn_ClearAll As Button
    Friend WithEvents Btn_SelectAll As Button
    Friend WithEvents Chk_BoxErrors As CheckBox
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    Friend WithEvents ToolStrip_UserOptions As ToolStripMenuItem
    Friend WithEvents ToolStrip_Margins As ToolStripMenuItem
    Friend WithEvents ToolStrip_Help As ToolStripMenuItem
    Friend WithEvents ToolStrip_FairPlay As ToolStripMenuItem
    Friend WithEvents ToolStrip_Preview As ToolStripMenuItem
    Friend WithEvents ToolStrip_Print As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents PrntContextMenuStrip As ContextMenuStrip
    Friend WithEvents PrntToolStripMenuItem_OldCalc As ToolStripMenuItem
    Friend WithEvents Lab_SeqCompleted As Label
    Friend WithEvents ToolStrip_SeqLocking As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents Label4 As Label
    Friend WithEvents Chk_PilotNumber As CheckBox
    Friend WithEvents ToolStrip_Logo As ToolStripMenuItem
    Friend WithEvents Lab_AllSelected As Label
    Friend WithEvents Timer_LabAllSelected As Timer
    Friend WithEvents ToolStrip_Highlight As ToolStripMenuItem
    Friend WithEvents MenuStrip As MenuStrip
    Friend WithEvents UtilitiesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Menu_Defaults As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator14 As ToolStripSeparator
    Friend WithEvents OutputToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Menu_Preview As ToolStripMenuItem
    Friend WithEvents Menu_Print As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As ToolStripSeparator
    Friend WithEvents Menu_Logo As ToolStripMenuItem
    Friend WithEvents Menu_Highlight As ToolStripMenuItem
    Friend WithEvents Menu_Info As ToolStripMenuItem
    Friend WithEvents Menu_PhotoManager As ToolStripMenuItem
    Friend WithEvents ToolStrip_PhotoManager As ToolStripMenuItem
    Friend WithEvents Menu_Lock As ToolStripMenuItem
    Friend WithEvents Menu_Logs As ToolStripMenuItem
    Friend WithEvents Menu_Flags As ToolStripMenuItem
    Friend WithEvents ToolStrip_Flags As ToolStripMenuItem
    Friend WithEvents Menu_Photo As ToolStripMenuItem
    Friend WithEvents ToolStrip_Photo As ToolStripMenuItem
    Friend WithEvents Chk_FlyOrdNumber As CheckBox
    Friend WithEvents Lab_CutPilots As Label
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Label3 As Label
    Friend WithEvents ToolStrip_ScoreAdjustment As ToolStripMenuItem
    Friend WithEvents Panel1 As Panel
    Friend WithEvents HdrStrip_1 As Label
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Rad_Level As RadioButton
    Friend WithEvents Rad_Title As RadioButton
    Friend WithEvents Label5 As Label
    Friend WithEvents ToolStripSeparator5 As ToolStripSeparator
    Friend WithEvents Menu_Margins As ToolStripMenuItem
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents Pbx_Lock As PictureBox
    Friend WithEvents OutputList As ContextMenuStrip
    Friend WithEvents Output_Preview As ToolStripMenuItem
    Friend WithEvents Output_Print As ToolStripMenuItem
    Friend WithEvents Btn_Output As Button
    Friend WithEvents Timer_ItemsChecked As Timer
    Friend WithEvents Lab_PropFPS As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Menu_PrintDialog As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents Output_PrintDialog As ToolStripMenuItem
    Friend WithEvents ToolStrip_PrintDialog As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As ToolStripSeparator
    Friend WithEvents Chk_WarmUp As CheckBox
    Friend WithEvents Timer_DropList As Timer
    Friend WithEvents Btn_CloseForm As Button
    Friend WithEvents Rad_Number As RadioButton

    ''' <summary>
    ''' Boolean fields with no initializer start as False and Integer fields as 0, so each reads as
    ''' false or zero until some handler sets it.
    ''' </summary>
    Friend CtrlShft As Boolean
    ''' <summary>
    ''' In Visual Basic one As clause types every name before it in the same declaration, so
    ''' MarksOK, Olist and UsePrev are all Boolean.
    ''' </summary>
    Friend MarksOK, Olist, UsePrev As Boolean
    ''' <summary>
    ''' All five names are Integer, and each starts at 0.
    ''' </summary>
    Friend CJcol, Figs, Ln, MarkedP, NumSeqs As Integer
    Friend Pcnt, PilotNo, OaKs, RestartHere As Integer
    Friend MarkedPilots As Integer
    ''' <summary>
    ''' Both strings start as Nothing, so calling an instance member such as Length on either before
    ''' it is assigned throws a NullReferenceException.
    ''' </summary>
    Friend DQtext, DQnmbr As String
    ''' <summary>
    ''' Visual Basic array bounds are upper indexes, so this is a 2-by-2 array with indexes 0 and 1
    ''' in each dimension. ReDim Preserve can enlarge only the last dimension.
    ''' </summary>
    Friend P_Data(1, 1) As String
    Friend InclWu, LastRunTxt, Slock As String
    ''' <summary>
    ''' Field initializers such as these three messages run before the constructor body, so the
    ''' texts are already set when InitializeComponent executes.
    ''' </summary>
    Friend NonComTxt As String = "Last sequence calculation not compatible ..."
    Friend TxtNotFin As String = "This Sequence is NOT completed and is Unlocked"
    Friend TxtFinshd As String = "This Sequence has been completed and is Locked"

    ''' <summary>
    ''' Each control field stays Nothing until it is assigned, so any setup added here that touches
    ''' a control must come after the InitializeComponent call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
