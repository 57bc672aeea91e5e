' Declares the controls of a Windows Forms form together with the per-form state fields its code
' shares. Every control field is Friend WithEvents, so methods of the class can bind to its events
' through Handles clauses, and any code in the same assembly can reach the control directly.
' Option Explicit On makes every variable name used in the file need a declaration before it
' compiles.
Option Explicit On
Imports System.Drawing.Color
Imports System.Drawing.Font
Imports System.Drawing.Drawing2D.LineCap
Imports Microsoft.VisualBasic.FileIO

Imports System.Drawing.Printing
Imports System.Windows.Forms.PrintPreviewDialog
Imports System.Drawing.Printing.PrintDocument
Imports System.Drawing.Printing.Margins
Imports System.Drawing.Printing.PaperSize

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_JudgeAsstRegister
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents ties handlers to the field, not to one object: assigning a different item to the
    ''' field moves all its Handles-bound handlers to the new item and detaches them from the old
    ''' one, and setting it to Nothing leaves them unbound.
    ''' </summary>
    Friend WithEvents Menu_PhotoManager As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Defaults As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Menu_Info As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Menu_Flags As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip_Flags As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Chk_FAIflag As System.Windows.Forms.CheckBox
    Friend WithEvents Menu_FAIflags As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip_FAIflags As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Pan_Base As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents HdrStrip_01 As System.Windows.Forms.Label
    Friend WithEvents Menu_Import As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Margins As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' OutputList and SaveList are context menus, and each of their items has its own field, so a
    ''' Click on each entry can be handled separately rather than sorting them out in one menu-level
    ''' handler.
    ''' </summary>
    Friend WithEvents OutputList As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents OutputList_Preview As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OutputList_Print As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents OutputList_CSV As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Btn_Output As System.Windows.Forms.Button
    Friend WithEvents Btn_CloseForm As System.Windows.Forms.Button
    Friend WithEvents Menu_PrintDialog As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip_PrintDialog As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents OutputList_PrintDialog As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Pan_EdgeDown As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Lab_HeightExt As System.Windows.Forms.Label
    ''' <summary>
    ''' A Windows Forms timer raises Tick on the UI thread, so its handler can read and change these
    ''' controls without invoking across threads.
    ''' </summary>
    Friend WithEvents Timer_DropList As System.Windows.Forms.Timer
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents SaveList As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Menu_SaveStay As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_SaveExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Menu_DiscardExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Menu_TitleEdit As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' These Friend fields have no initializers, so each new form instance starts with every
    ''' Boolean False and every Integer zero until code assigns them; any class in the assembly
    ''' holding a reference to the form can read or change them.
    ''' </summary>
    Friend IsUpdated As Boolean
    Friend JustOnce As Boolean
    Friend DontClose As Boolean
    Friend Slist As Boolean
    Friend Olist As Boolean
    ''' <summary>
    ''' NameLength is declared as String and starts as Nothing, so it needs a conversion before any
    ''' numeric use.
    ''' </summary>
    Friend NameLength As String
    ''' <summary>
    ''' Shared makes Avoid a single value for the whole class: setting it through one form instance
    ''' changes it for all of them, and it keeps its value after a form closes, for as long as the
    ''' application runs.
    ''' </summary>
    Friend Shared Avoid As Boolean
    Friend AsNo As Integer
    Friend CJnumber As Integer
    Friend Ln As Integer
    Friend RestartHere As Integer
    Friend NxtRevJ As Integer
    Friend NxtRevA As Integer

#Region "Modify screen"


#End Region

End Class
