' Declares the fields of a Windows Forms form: its buttons, text boxes, list view, panels, labels,
' menus, timers, track bars and print components, then a block of plain working-state fields.
' Every control field is Friend WithEvents, so a method of this class can attach to its events
' with a Handles clause, and assigning a different control to such a field moves those handlers
' from the old instance to the new one. Every field here is Friend, so code in the same assembly
' can read and write it. Because the class is Partial, these fields belong to every declaration of
' Frm_WebIndexPage. The state fields hold their type defaults until some code assigns them.
Imports System.Threading
Imports System.text

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_WebIndexPage
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' A WithEvents field stays Nothing until a control is assigned to it, and using it before then
    ''' raises NullReferenceException.
    ''' </summary>
    Friend WithEvents Btn_BrowseLogo As System.Windows.Forms.Button
    Friend WithEvents PicBox_Logo As System.Windows.Forms.PictureBox
    Friend WithEvents Txt_PageHeader2 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_PageHeader1 As System.Windows.Forms.TextBox
    Friend WithEvents LstV_IndexItems As System.Windows.Forms.ListView
    Friend WithEvents Txt_SetItemTitle As System.Windows.Forms.TextBox
    ''' <summary>
    ''' In the Details view of a ListView, the first column shows each ListViewItem's Text and later
    ''' columns show its SubItems in column order, so the order of the columns decides where each
    ''' value appears.
    ''' </summary>
    Friend WithEvents Item As System.Windows.Forms.ColumnHeader
    Friend WithEvents ItemText As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Txt_IndexFilename As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Btn_Down As System.Windows.Forms.Button
    Friend WithEvents Btn_Up As System.Windows.Forms.Button
    Friend WithEvents Label12 As System.Windows.Forms.Label
    ''' <summary>
    ''' One ToolTip component can serve many controls, each given its own text through SetToolTip.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Btn_SelectForEdit As System.Windows.Forms.Button
    Friend WithEvents Lab_ToDo As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Btn_ClearNewItem As System.Windows.Forms.Button
    Friend WithEvents Btn_Delete As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Ctx_Preview As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents HelpSystemToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Ctx_MenuWebSystemOverview As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A PrintDialog applies the chosen printer settings only to the PrintDocument assigned to its
    ''' Document property.
    ''' </summary>
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    ''' <summary>
    ''' PrintDocument1 raises PrintPage once per page and keeps raising it while the handler sets
    ''' HasMorePages to True.
    ''' </summary>
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Ctx_MenuPreviewFilenames As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Ctx_MenuPrintFilenames As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents UtilitiesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OutputToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_PreviewIndex As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_PrintFilenames As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip_Upload As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Menu_PrevFilenames As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Btn_PreviewIndexPage As System.Windows.Forms.Button
    Friend WithEvents Lab_LogoOriginalSize As System.Windows.Forms.Label
    Friend WithEvents Lab_ImageSize As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents HdrStrip_1 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents HdrStrip_2 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents HdrStrip_3 As System.Windows.Forms.Label
    Friend WithEvents Pan_EditChange As System.Windows.Forms.Panel
    Friend WithEvents HdrStrip_4 As System.Windows.Forms.Label
    Friend WithEvents Btn_AddKeyReports As System.Windows.Forms.Button
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Btn_BrowseLinkExternal As System.Windows.Forms.Button
    Friend WithEvents Btn_BrowseLinkInternal As System.Windows.Forms.Button
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Btn_PostItem As System.Windows.Forms.Button
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, and only while Enabled is True, so its
    ''' handler can touch controls directly and two ticks never run at the same time.
    ''' </summary>
    Friend WithEvents Timer_LineSelect As System.Windows.Forms.Timer
    Friend WithEvents Txt_SetItemLink As System.Windows.Forms.TextBox
    Friend WithEvents Menu_Help As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_WebSys As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Ctx_Explore As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Explore As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Upload As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Btn_Separator As System.Windows.Forms.Button
    Friend WithEvents Lab_HdrTxtSize As System.Windows.Forms.Label
    Friend WithEvents Separator_Panel As System.Windows.Forms.Panel
    Friend WithEvents Lab_Tx As System.Windows.Forms.Label
    Friend WithEvents Btn_InsertSep As System.Windows.Forms.Button
    ''' <summary>
    ''' SelectedIndex is -1 while no entry is chosen, so code reading it needs to handle that case
    ''' first.
    ''' </summary>
    Friend WithEvents CmboNum As System.Windows.Forms.ComboBox
    Friend WithEvents Lab_Explain As System.Windows.Forms.Label
    Friend WithEvents Chk_AutoRefresh As System.Windows.Forms.CheckBox
    Friend WithEvents Btn_CancelSeparator As System.Windows.Forms.Button
    Friend WithEvents Lab_WebStoreFolder As System.Windows.Forms.Label
    Friend WithEvents Txt_LogoTarget As System.Windows.Forms.TextBox
    Friend WithEvents Btn_SaveAndClose As System.Windows.Forms.Button
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Menu_seqlocking As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip_seqlocking As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents HdrStrip_5 As System.Windows.Forms.Label
    Friend WithEvents Btn_BulletShow As System.Windows.Forms.Button
    Friend WithEvents Lab_BulletText As System.Windows.Forms.Label
    Friend WithEvents ContextMenuBullets As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Bullet_Power As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Bullet_Glider As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Bullet_SolidBlueRound As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Bullet_OutlineBlueRound As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Bullet_SolidTriangle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Bullet_OutlineTriangle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Lab_EvtTxtSize As System.Windows.Forms.Label
    Friend WithEvents Lab_EventTitleSize As System.Windows.Forms.Label
    Friend WithEvents Lab_MainTitleSize As System.Windows.Forms.Label
    ''' <summary>
    ''' Setting a TrackBar's Value outside Minimum to Maximum raises ArgumentOutOfRangeException, so
    ''' any value copied into these track bars must first be kept within that range.
    ''' </summary>
    Friend WithEvents TrackBar_tx2 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBar_tx1 As System.Windows.Forms.TrackBar
    Friend WithEvents PanTx1 As System.Windows.Forms.Panel
    Friend WithEvents PanTx2 As System.Windows.Forms.Panel
    Friend WithEvents Btn_BrowseIndexFolder As System.Windows.Forms.Button
    Friend WithEvents Btn_ClearSelections As System.Windows.Forms.Button
    Friend WithEvents Btn_UpUp As System.Windows.Forms.Button
    Friend WithEvents Btn_DownDown As System.Windows.Forms.Button
    Friend WithEvents Ckb_EventItalic As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_HeaderItalic As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_IncCIVAbuttons As System.Windows.Forms.CheckBox
    Friend WithEvents Btn_ClearTheLogo As System.Windows.Forms.Button
    Friend WithEvents ToolStrip_BrowseForLogoPath As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip_ClearLogoPath As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Btn_ClearWSFpath As System.Windows.Forms.Button
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    ''' <summary>
    ''' Like Timer_LineSelect, this timer ticks on the UI thread and only while it is enabled.
    ''' </summary>
    Friend WithEvents Timer_ScrollMsg As System.Windows.Forms.Timer
    Friend WithEvents Lab_Italics As System.Windows.Forms.Label
    Friend WithEvents Ckb_EventBold As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_HeaderBold As System.Windows.Forms.CheckBox
    Friend WithEvents Lab_Bold As System.Windows.Forms.Label
    Friend WithEvents Timer_TxtShow As System.Windows.Forms.Timer
    ''' <summary>
    ''' These use the short type name Label, which resolves only because System.Windows.Forms is
    ''' available as a project-wide import.
    ''' </summary>
    Friend WithEvents Label14 As Label
    Friend WithEvents Lab_ImageResize As Label

    ''' <summary>
    ''' A single As clause gives all four names the type String. Each starts as Nothing, not an
    ''' empty string, so member calls such as Length fail until a value is assigned. A Visual Basic
    ''' comparison with "" still treats Nothing as equal.
    ''' </summary>
    Friend wtok, PostBack, PostNew, RepSfx As String
    ''' <summary>
    ''' It holds plain Object entries, so each read needs a cast back to its type.
    ''' </summary>
    Friend WebIndPage As New ArrayList
    ''' <summary>
    ''' Starts as Nothing. If the item it refers to is later removed from its ListView, this
    ''' reference remains valid but the item's ListView property becomes Nothing.
    ''' </summary>
    Friend LV_item As ListViewItem
    ''' <summary>
    ''' All five flags start as False.
    ''' </summary>
    Friend BulletList, IsUpdated, LogoPathProb, FrmShown, WrongDone As Boolean
    ''' <summary>
    ''' All Integer fields here start at 0. With Visual Basic's default overflow checking,
    ''' arithmetic that passes the Integer range raises OverflowException.
    ''' </summary>
    Friend ComIndx, LogoW, LogoH, n, Ls As Integer
    Friend IndexLogoZoom, RestartHere, Rline, RepNo, F_Cnt, RptNo, S_Cnt As Integer
    ''' <summary>
    ''' All nine start as Nothing, which equals "" in a Visual Basic string comparison but throws on
    ''' member access.
    ''' </summary>
    Friend Hsize, Fsize, ItemInstr, ItemInEdit, Rmaster, Rbrowse, WebMenuPath, PrevMenuPath, InvalidLogoTarget As String
    ''' <summary>
    ''' Starts as Nothing. A Bitmap holds GDI+ resources that are released only by Dispose, so
    ''' replacing the reference does not free the old image's resources at once.
    ''' </summary>
    Friend Bmap As Bitmap

End Class
