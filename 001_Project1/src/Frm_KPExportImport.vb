' Declares the controls and shared state of a form with an export tab and an import tab. Each tab
' has three radio buttons named with Konly, Ponly and KandP, a button to run the operation, and
' panels of labels that follow the same naming. A menu strip and a context menu carry the utility
' commands. The Friend fields after the controls hold strings, counters and flags that other
' members of this partial class can set in one event and read in a later one. Imports
' System.IO.File brings the shared members of File into scope, so they can be called without the
' File prefix.
Imports System.IO.File
Imports System.Windows.Forms
Imports System.ComponentModel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_KPExportImport
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Controls are declared WithEvents so that handler methods in the class can attach to them
    ''' through Handles clauses. Assigning a different control to one of these fields moves those
    ''' handlers to the new instance.
    ''' </summary>
    Friend WithEvents Txt_ExpName As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The export choice is split over Rad_ExpKonly, Rad_ExpPonly and Rad_ExpKandP. Radio buttons
    ''' that share a parent container clear one another when one is checked, so if these three sit
    ''' together only one of them is set at a time.
    ''' </summary>
    Friend WithEvents Rad_ExpKonly As System.Windows.Forms.RadioButton
    Friend WithEvents Rad_ExpPonly As System.Windows.Forms.RadioButton
    Friend WithEvents Btn_Export As System.Windows.Forms.Button
    Friend WithEvents Rad_ExpKandP As System.Windows.Forms.RadioButton
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStrip_Help As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Lab_ExpKoall As System.Windows.Forms.Label
    Friend WithEvents Lab_ExpKheader As System.Windows.Forms.Label
    Friend WithEvents Lab_ExpPheader As System.Windows.Forms.Label
    Friend WithEvents Lab_ImpToSeq As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Btn_Import As System.Windows.Forms.Button
    Friend WithEvents Rad_ImpKonly As System.Windows.Forms.RadioButton
    Friend WithEvents Rad_ImpPonly As System.Windows.Forms.RadioButton
    Friend WithEvents Rad_ImpKandP As System.Windows.Forms.RadioButton
    Friend WithEvents Lab_ToDo As System.Windows.Forms.Label
    Friend WithEvents Combo_StoredData As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Lab_ExpFromSeq As System.Windows.Forms.Label
    Friend WithEvents TabPageImp As System.Windows.Forms.TabPage
    Friend WithEvents Lab_ImpKoAll As System.Windows.Forms.Label
    Friend WithEvents Lab_ImpKheader As System.Windows.Forms.Label
    Friend WithEvents Lab_ImpPheader As System.Windows.Forms.Label
    Friend WithEvents TabPageExp As System.Windows.Forms.TabPage
    Friend WithEvents Tab_ImportExportSqData As System.Windows.Forms.TabControl
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Lab_Stored As System.Windows.Forms.Label
    ''' <summary>
    ''' The delete, backup, update and edit commands each have a ToolStrip_ item and a Menu_ item. A
    ''' change to how one command is offered may need the matching item updated as well.
    ''' </summary>
    Friend WithEvents ToolStrip_DeleteOneKP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip_DeleteAllKP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStrip_CheckForUpdate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents UtilitiesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_DeleteKP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menu_DeleteAllKP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Backup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Info As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStrip_Backup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Lab_ImpKtotal As System.Windows.Forms.Label
    Friend WithEvents LabExpKtotal As System.Windows.Forms.Label
    Friend WithEvents LabImpOknum0110 As System.Windows.Forms.Label
    Friend WithEvents Pan_ImpOK As System.Windows.Forms.Panel
    Friend WithEvents Pan_ImpKf As System.Windows.Forms.Panel
    Friend WithEvents Lab_ImpKtitle As System.Windows.Forms.Label
    Friend WithEvents Pan_ImpPen As System.Windows.Forms.Panel
    Friend WithEvents Lab_ImpPinfo As System.Windows.Forms.Label
    Friend WithEvents Pan_ExpKf As System.Windows.Forms.Panel
    Friend WithEvents Pan_ExpPen As System.Windows.Forms.Panel
    Friend WithEvents Pan_ExpOK As System.Windows.Forms.Panel
    Friend WithEvents Lab_ExpPtitle As System.Windows.Forms.Label
    Friend WithEvents Lab_ExpKtitle As System.Windows.Forms.Label
    Friend WithEvents Btn_CloseExit As System.Windows.Forms.Button
    Friend WithEvents Menu_EditStoredKP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LabOaK1YN As System.Windows.Forms.Label
    Friend WithEvents LabOaK3YN As System.Windows.Forms.Label
    Friend WithEvents LabOaK2YN As System.Windows.Forms.Label
    Friend WithEvents LabImpOK3Val As System.Windows.Forms.Label
    Friend WithEvents LabImpKnum0110 As System.Windows.Forms.Label
    Friend WithEvents LabImpKnum1120 As System.Windows.Forms.Label
    Friend WithEvents LabImpKf0110 As System.Windows.Forms.Label
    Friend WithEvents LabImpSf0110 As System.Windows.Forms.Label
    Friend WithEvents LabImpKf1120 As System.Windows.Forms.Label
    Friend WithEvents LabImpSf1120 As System.Windows.Forms.Label
    Friend WithEvents LabImpPnum0110 As System.Windows.Forms.Label
    Friend WithEvents LabImpPenYN As System.Windows.Forms.Label
    Friend WithEvents LabImpPenTitles As System.Windows.Forms.Label
    Friend WithEvents LabImpPenVals As System.Windows.Forms.Label
    Friend WithEvents LabExpKnum0110 As System.Windows.Forms.Label
    Friend WithEvents LabExpKnum1120 As System.Windows.Forms.Label
    Friend WithEvents LabExpKf0110 As System.Windows.Forms.Label
    Friend WithEvents LabExpSf1120 As System.Windows.Forms.Label
    Friend WithEvents LabExpPenVals As System.Windows.Forms.Label
    Friend WithEvents LabExpPenYN As System.Windows.Forms.Label
    Friend WithEvents LabExpPnum0110 As System.Windows.Forms.Label
    Friend WithEvents LabExpPenTitles As System.Windows.Forms.Label
    Friend WithEvents LabExpSf0110 As System.Windows.Forms.Label
    Friend WithEvents LabExpKf1120 As System.Windows.Forms.Label
    Friend WithEvents Menu_TitleChange As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Rad_YourKP As System.Windows.Forms.RadioButton
    Friend WithEvents Rad_DraratiaKP As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ToolStrip_EditStoredKP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_CheckForUpdate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Lab_FileDate As System.Windows.Forms.Label

    ''' <summary>
    ''' These values are kept as String, even the ones named min, max and rate, so any arithmetic on
    ''' them needs an explicit conversion. An unassigned String field is Nothing, which the VB =
    ''' operator treats as equal to "".
    ''' </summary>
    Friend Exp09Act, ExpP09min, ExpP09max, ExpP09rate As String
    Friend Exp10Act, ExpP10min, ExpP10max, ExpP10rate As String
    Friend ImpP09min, ImpP09max As String
    Friend ImpP10min, ImpP10max As String
    ''' <summary>
    ''' The file and data names are plain strings with no path checks here. Whatever code reads them
    ''' must deal with Nothing when nothing has been assigned yet.
    ''' </summary>
    Friend KPimpexpFile As String
    Friend KPimpexp_my As String
    Friend KP_usingthisdata As String
    Friend K2_PilotsKsAndSFs As String
    Friend TrgtSeq, TrgtPil As String
    ''' <summary>
    ''' Integer fields start at 0 and Boolean fields start at False until code sets them. A check on
    ''' RecNo, IE_fileno, FormShown or YrDataOK made before assignment sees those defaults.
    ''' </summary>
    Friend Fst_X, Fst_Y, IE_fileno, ImpExp_Set As Integer
    Friend ImpExpKP_recs As Integer
    Friend RecNo As Integer
    ''' <summary>
    ''' Thing is typed Object, so a value stored in it has to be cast back to its real type before
    ''' its members are used, unless late binding is allowed.
    ''' </summary>
    Friend Thing As Object
    Friend FormShown As Boolean
    ''' <summary>
    ''' NoStoredData and NoExportData start False, so they read as "data present" until code
    ''' explicitly sets them True.
    ''' </summary>
    Friend NoStoredData, NoExportData As Boolean
    Friend FigK, OallK, Pens As Boolean
    Friend YrDataOK As Boolean

    ''' <summary>
    ''' Declaring the event with Imp_RefreshEventHandler gives it that delegate's signature.
    ''' Listeners subscribe with AddHandler or through a WithEvents reference to the form, and they
    ''' are notified only when RaiseEvent Imp_Refresh runs inside this class.
    ''' </summary>
    Public Event Imp_Refresh As Imp_RefreshEventHandler
End Class
