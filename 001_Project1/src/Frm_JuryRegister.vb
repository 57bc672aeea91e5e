' Declares, in the designer-generated half of a partial form class, the controls, menus, print
' components and form-level state fields that the rest of the class works with. The controls are
' WinForms components: menu strips, context menus, buttons, panels, labels, a check box, a timer,
' and a print document with its dialog. The designer's InitializeComponent creates and arranges
' them. Event handlers elsewhere in the class can bind to them through Handles clauses because
' they are declared WithEvents. The plain fields at the end hold state shared across those
' handlers.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Friend Class Frm_JuryRegister
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each WithEvents field rewires its Handles-bound handlers whenever it is reassigned, so
    ''' replacing a control at run time keeps its handlers attached to whichever instance the field
    ''' currently holds.
    ''' </summary>
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents UtilitiesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Photo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Defaults As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OutputToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Preview As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Print As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_PrintDialog As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Menu_Logo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Margins As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Menu_Flags As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_FAIflags As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Highlight As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Info As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Btn_Output As System.Windows.Forms.Button
    Friend WithEvents Btn_CloseForm As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents HdrStrip_01 As System.Windows.Forms.Label
    Friend WithEvents Pan_04 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Pan_03 As System.Windows.Forms.Panel
    Friend WithEvents Pan_02 As System.Windows.Forms.Panel
    Friend WithEvents Pan_01 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Btn_LinkPhoto As System.Windows.Forms.Button
    Friend WithEvents Chk_FAIflag As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' A System.Windows.Forms.Timer raises Tick on the UI thread, so its handler can touch controls
    ''' directly but blocks the form while it runs.
    ''' </summary>
    Friend WithEvents Timer_DropList As System.Windows.Forms.Timer
    ''' <summary>
    ''' PrintDocument raises BeginPrint, PrintPage and EndPrint during Print, and the PrintPage
    ''' handler must set HasMorePages to get further pages.
    ''' </summary>
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    ''' <summary>
    ''' These context-menu items are separate objects from the main-menu items of similar names, so
    ''' enabling, checking or hiding one does not change its counterpart unless code sets both.
    ''' </summary>
    Friend WithEvents ToolStrip_Preview As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip_Print As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip_PrintDialog As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLogo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintPageSizeAndMargins As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStrip_Flags As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip_FAIflags As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Toolstrip_Highlight As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Ctx_PhotoManager As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UserOptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpSystemToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' This second context menu holds its own preview, print and print-dialog items, distinct from
    ''' those in ContextMenuStrip1.
    ''' </summary>
    Friend WithEvents OutputList As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents OutputPreview As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OutputPrint As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OutputList_PrintDialog As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Pan_08 As System.Windows.Forms.Panel
    Friend WithEvents Pan_07 As System.Windows.Forms.Panel
    Friend WithEvents Pan_06 As System.Windows.Forms.Panel
    Friend WithEvents Pan_05 As System.Windows.Forms.Panel
    Friend WithEvents Menu_TitleEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Menu_ContestOfficers As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Ctx_ContestOfficers As ToolStripMenuItem
    Friend WithEvents Menu_Import As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator

    ''' <summary>
    ''' The fields from here down are not WithEvents, so no Handles clause can bind to them, and
    ''' they start at their type defaults: 0, False or Nothing.
    ''' </summary>
    Friend AsNo As Integer
    ''' <summary>
    ''' Declared without bounds, this array is Nothing until code assigns or ReDims it, so reading
    ''' it first throws.
    ''' </summary>
    Friend CJinfo() As String
    Friend ty As String
    Friend Item As Object
    ''' <summary>
    ''' These hold references to controls without WithEvents, so events of a control stored here are
    ''' only handled through handlers already bound to it elsewhere.
    ''' </summary>
    Friend Cmbx As ComboBox
    Friend Tbox As TextBox
    Friend Panl As Panel
    ''' <summary>
    ''' All three flags start False with each new form instance and keep their values only for that
    ''' instance's lifetime.
    ''' </summary>
    Friend IsUpdated As Boolean
    Friend JustOnce As Boolean
    Friend Olist As Boolean

End Class
