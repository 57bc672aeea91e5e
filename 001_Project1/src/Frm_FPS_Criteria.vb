' Declares the fields of a Windows Forms dialog: text boxes, labels, radio buttons, panels,
' buttons, menu strips, context menus, a tooltip and a print dialog and document. Each control
' field is declared WithEvents, so methods with Handles clauses on these fields receive the
' control's events once an instance is assigned, and are detached when the field is reassigned.
' Until assigned, every field holds Nothing. Four Friend fields after the controls hold form-level
' flags and a string that any code in the assembly can read or set.
Imports System.Drawing
Imports System.Drawing.Printing
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class Frm_FPS_Criteria
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The SF text boxes are declared out of numeric order, which is harmless: field order affects
    ''' neither tab order nor layout, which come from each control's TabIndex and Location
    ''' properties.
    ''' </summary>
    Friend WithEvents Txt_SF07 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_SF06 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_SF05 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_SF04 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_SF03 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_SF02 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_SF08 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_SF09 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_SF01 As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    ''' <summary>
    ''' A ToolTip shows nothing by itself; text is attached per control through SetToolTip, so
    ''' adding a control does not give it a tip automatically.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' The print dialog only picks printer settings; it prints nothing unless its Document property
    ''' refers to a PrintDocument whose settings are then used.
    ''' </summary>
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    ''' <summary>
    ''' Because this is WithEvents, a PrintPage handler can draw each page; printing continues while
    ''' that handler sets HasMorePages to True.
    ''' </summary>
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents Txt_SF00 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    ''' <summary>
    ''' A ContextMenuStrip appears only for controls whose ContextMenuStrip property is set to it,
    ''' so declaring it here binds it to nothing.
    ''' </summary>
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents UserOptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintPageSizeAndMarginsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpSystemToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents PreviewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Btn_CIVA As System.Windows.Forms.Button
    Friend WithEvents Txt_FPSgroupMin As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Txt_FPS1seqSD As System.Windows.Forms.TextBox
    Friend WithEvents Txt_FPS1figSD As System.Windows.Forms.TextBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Txt_FPS1Punknown As System.Windows.Forms.TextBox
    Friend WithEvents Txt_FPS1Pknown As System.Windows.Forms.TextBox
    Friend WithEvents Txt_FPS1PcutNo As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Btn_ShowCIVA As System.Windows.Forms.Button
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' Backup is a menu item despite its name; its Click event is handled like any other
    ''' ToolStripMenuItem's.
    ''' </summary>
    Friend WithEvents Backup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents OutputToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Preview As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Print As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Menu_Logo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Highlight As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UtilitiesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Defaults As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Margins As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Info As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_ShowCIVA As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_UseCIVA As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_SetAsDefault As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStrip_Highlight As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents HdrStrip_4 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents HdrStrip_1 As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStrip_ShowCIVA As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip_UseCIVA As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip_SetAsDefault As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' OutputList is a second context menu, separate from ContextMenuStrip1, and its items have
    ''' their own fields and event wiring.
    ''' </summary>
    Friend WithEvents OutputList As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Output_Preview As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Output_Print As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Btn_Output As System.Windows.Forms.Button
    Friend WithEvents Btn_SaveClose As System.Windows.Forms.Button
    Friend WithEvents Txt_FPS2figSDlower As System.Windows.Forms.TextBox
    Friend WithEvents Txt_FPS2figSDupper As System.Windows.Forms.TextBox
    Friend WithEvents Txt_FPS2seqSDlower As System.Windows.Forms.TextBox
    Friend WithEvents Txt_FPS2seqSDupper As System.Windows.Forms.TextBox
    ''' <summary>
    ''' From here the types are unqualified; Label, RadioButton, Panel and ToolStripMenuItem are not
    ''' in the imported System.Drawing namespaces, so they resolve through project-level imports of
    ''' System.Windows.Forms.
    ''' </summary>
    Friend WithEvents Label48 As Label
    Friend WithEvents Label47 As Label
    ''' <summary>
    ''' RadioButtons with AutoCheck set uncheck their siblings in the same parent container, so
    ''' these two are exclusive only if they share a parent.
    ''' </summary>
    Friend WithEvents Rad_FPS2 As RadioButton
    Friend WithEvents Rad_FPS1 As RadioButton
    Friend WithEvents Label50 As Label
    Friend WithEvents Label49 As Label
    Friend WithEvents Label28 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Pan_Recalc As Panel
    Friend WithEvents OutputList_PrintDialog As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents Menu_PrintDialog As ToolStripMenuItem
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label4 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents Label29 As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents Menu_TitleEdit As ToolStripMenuItem

#Region "Declarations - Form and Print"
    ' drag the window

    ' local variables
    Friend ShftCtrl As Boolean
    ''' <summary>
    ''' Fields of the form are initialised to their type defaults, so this and the other Booleans
    ''' start as False until code sets them.
    ''' </summary>
    Friend IsUpdated As Boolean
    Friend FPS2prob As Boolean
    ''' <summary>
    ''' Unlike the Booleans, this String starts as Nothing rather than an empty string, so string
    ''' methods called on it before assignment throw a NullReferenceException.
    ''' </summary>
    Friend txfi As String

#End Region

End Class
