' Declares the controls and components of a Windows Forms settings window, along with five Boolean
' flags that belong to each form instance. The class is Partial, so these declarations combine
' with the class's other declarations into a single Form subclass. Every control field is
' WithEvents. Any method with a Handles clause naming one of them is bound when an instance is
' assigned to the field, and unbound when the field is reassigned or set to Nothing.
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_UserSettings
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Friend visibility means any code in the same assembly can read or replace these controls
    ''' directly, not only the form itself.
    ''' </summary>
    Friend WithEvents Chk_MarkTen As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_MarkWrongKey As System.Windows.Forms.CheckBox
    Friend WithEvents Btn_HZ As System.Windows.Forms.Button
    Friend WithEvents Btn_Ten As System.Windows.Forms.Button
    Friend WithEvents Btn_WrongKey As System.Windows.Forms.Button
    Friend WithEvents Chk_PrintDirect As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_MarkHZ As System.Windows.Forms.CheckBox
    Friend WithEvents Notes_1 As System.Windows.Forms.Label
    ''' <summary>
    ''' A TrackBar keeps Value between Minimum and Maximum. Assigning a value outside that range
    ''' throws ArgumentOutOfRangeException instead of clamping it, so code that sets Value from
    ''' stored data needs the range set first.
    ''' </summary>
    Friend WithEvents Trk_Preview As System.Windows.Forms.TrackBar
    Friend WithEvents Lab_TB050 As System.Windows.Forms.Label
    Friend WithEvents Lab_TB100 As System.Windows.Forms.Label
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    ''' <summary>
    ''' While printing, the PrintDocument raises PrintPage once per page and stops when the handler
    ''' leaves HasMorePages False. A PrintDialog only affects it once it is assigned through the
    ''' dialog's Document property.
    ''' </summary>
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Txt_RegPrefix As System.Windows.Forms.TextBox
    ''' <summary>
    ''' One ToolTip component can hold text for any number of controls, each registered through
    ''' SetToolTip, so the whole form needs no more than this single instance.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Chk_NextJudge As System.Windows.Forms.CheckBox
    Friend WithEvents Btn_NextJudge As System.Windows.Forms.Button
    Friend WithEvents Lab_FileBuild As System.Windows.Forms.Label
    Friend WithEvents Btn_ACROlist As System.Windows.Forms.Button
    Friend WithEvents Btn_CIVAlist As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Btn_AutoUpdateTypes As System.Windows.Forms.Button
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Lab_TrackBarVal As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    ''' <summary>
    ''' Radio buttons with the default AutoCheck clear their siblings in the same parent container.
    ''' Each pair of options therefore allows only one choice only when both buttons share a
    ''' container, and placing them in separate panels would let both be checked.
    ''' </summary>
    Friend WithEvents Rad_UTF8 As System.Windows.Forms.RadioButton
    Friend WithEvents Rad_Unicode As System.Windows.Forms.RadioButton
    Friend WithEvents Chk_PrintAltBG As System.Windows.Forms.CheckBox
    Friend WithEvents Panel_Highlighter As System.Windows.Forms.Panel
    Friend WithEvents Lab_HexBGcol As System.Windows.Forms.Label
    Friend WithEvents Btn_SetHighlightColour As System.Windows.Forms.Button
    ''' <summary>
    ''' A ColorDialog keeps its Color and custom colours between showings. With two separate dialog
    ''' instances, each reopens on its own last selection instead of the other's.
    ''' </summary>
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents Btn_DefaultHighlightColour As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents HdrStrip_Printing As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents HdrStrip_HeaderColour As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents HdrStrip_FileDetails As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents HdrStrip_WebEncoding As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents HdrStrip_AcTypes As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents HdrStrip_Sounds As System.Windows.Forms.Label
    Friend WithEvents Btn_DefaultFormHeaders As System.Windows.Forms.Button
    Friend WithEvents Btn_HeaderStripText As System.Windows.Forms.Button
    Friend WithEvents ColorDialog2 As System.Windows.Forms.ColorDialog
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Btn_HeaderStripBackground As System.Windows.Forms.Button
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Txt_RtsDelimeter As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents HdrStrip_RTS As System.Windows.Forms.Label
    Friend WithEvents Pbx_Help As System.Windows.Forms.PictureBox
    Friend WithEvents Rad_Place As System.Windows.Forms.RadioButton
    Friend WithEvents Rad_Rank As System.Windows.Forms.RadioButton
    Friend WithEvents Lab_OriginalFilename As System.Windows.Forms.Label
    Friend WithEvents Pbx_Landscape As System.Windows.Forms.PictureBox
    Friend WithEvents Pbx_Portrait As System.Windows.Forms.PictureBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Txt_ResRepPrefix As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents HdrStrip_Prefixes As System.Windows.Forms.Label
    Friend WithEvents Txt_SeqRepPrefix As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A ContextMenuStrip only appears for a control whose ContextMenuStrip property refers to it,
    ''' and right-clicking that control opens it at the cursor.
    ''' </summary>
    Friend WithEvents Ctx_DOBmod As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents DOBmod As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TxtDobMod As System.Windows.Forms.TextBox
    Friend WithEvents Pan_Dob As System.Windows.Forms.Panel
    Friend WithEvents Btn_Dob As System.Windows.Forms.Button
    Friend WithEvents Btn_Exit As System.Windows.Forms.Button
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents HdrStrip_Logs As System.Windows.Forms.Label
    Friend WithEvents Rad_KeepLogs As System.Windows.Forms.RadioButton
    Friend WithEvents Rad_ClearLogs As System.Windows.Forms.RadioButton
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Label8 As Label
    Friend WithEvents Rad_DisableEditing As RadioButton
    Friend WithEvents Rad_EnableEditing As RadioButton
    Friend WithEvents Label5 As Label
    Friend WithEvents Chk_UseThePZ As CheckBox

    ''' <summary>
    ''' Boolean fields default to False, so all five flags start False whenever a new instance of
    ''' the form is created. Because they are Friend, code anywhere in the assembly may read or set
    ''' them, not only the form's own methods.
    ''' </summary>
    Friend FormShowing As Boolean
    Friend MakeChange As Boolean
    Friend KeysDePin As Boolean
    Friend PrevSet As Boolean
    Friend skipdialog As Boolean


End Class
