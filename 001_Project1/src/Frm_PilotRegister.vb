' Holds the designer-declared controls and the shared state fields of the pilot register form, as
' one part of a partial class whose other parts supply the logic and event handlers. Every control
' here is a Friend WithEvents field, so handlers elsewhere in the class can attach to it through
' Handles clauses, and any code in the same assembly can reach it. The other Friend fields are
' flags, strings, integers, an array and a point that start at their language defaults and mean
' nothing until other parts of the class set them. The Imports below apply to this file only, so
' other partial files of the class need their own.
Imports System.Threading                                        ' For command delay
Imports System.Globalization                                    ' To compare CultureInfo
Imports System.IO                                               ' For file reading
Imports System.Reflection                                       ' Current Assembly
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_PilotRegister
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring these fields WithEvents means that assigning a new control to one of them moves
    ''' any Handles-bound handlers from the old instance to the new one.
    ''' </summary>
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents ToolStrip_FlipActive As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip_ShowMemChap As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip_ShowLevel2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip_ShowBcNum As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Lab_Lev2 As System.Windows.Forms.Label
    Friend WithEvents Lab_Status2 As System.Windows.Forms.Label
    Friend WithEvents Lab_Lev2info As System.Windows.Forms.Label
    ''' <summary>
    ''' Pcode is a ListView column header; it holds no row data itself, so its position among the
    ''' list's columns decides which sub-item of each row it labels.
    ''' </summary>
    Friend WithEvents Pcode As System.Windows.Forms.ColumnHeader
    Friend WithEvents ToolStrip_PilotNum As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Toolstrip_Highlight As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents OutputToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Preview As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Print As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Menu_Logo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Highlight As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UtilitiesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Defaults As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Info As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_CSV As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_WebPage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_PilotNo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_ActiveOut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_ActiveReverse As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Menu_Photo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_ClearSelections As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Flags As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip_Flags As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_ACROimport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MultiRef As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' Timer1 is a Windows Forms timer, so its Tick event runs on the UI thread and handlers may
    ''' touch controls directly; it raises Tick only while Enabled is True.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ToolStrip_ScoreAdjustment As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel_MainFields As System.Windows.Forms.Panel
    Friend WithEvents HdrStrip_1 As System.Windows.Forms.Label
    Friend WithEvents Panel_ExtraFields As System.Windows.Forms.Panel
    Friend WithEvents HdrStrip_2 As System.Windows.Forms.Label
    Friend WithEvents Menu_Margins As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Btn_CloseForm As System.Windows.Forms.Button
    ''' <summary>
    ''' A ContextMenuStrip such as OutputList shows its items only when code opens it or it is
    ''' assigned to a control's ContextMenuStrip property.
    ''' </summary>
    Friend WithEvents OutputList As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Output_Preview As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Output_Print As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents OutputWeb As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OutputCSV As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Btn_Output As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ToolStrip_OnlineScoreSheet As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OnlineSheet As System.Windows.Forms.ColumnHeader
    Friend WithEvents ToolStrip_FlipWebScoreSheetStatus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SortingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_SortPnum As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_SortMF As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_SortPname As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_SortMembNum As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_SortChapter As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_SortPlaneType As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_SortPlaneReg As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_SortMulti As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_SortLevel1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_SortStatus1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_SortLevel2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_SortStatus2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_SortNation As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_SortActive As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_SortBC As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CtxMenuStrip_Levels As System.Windows.Forms.ContextMenuStrip
    ''' <summary>
    ''' Like Timer1, this Windows Forms timer ticks on the UI thread and only while enabled.
    ''' </summary>
    Friend WithEvents Timer_RestartCtxLevels As System.Windows.Forms.Timer
    Friend WithEvents Menu_Dialog As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStrip_PrintDialog As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Output_Dialog As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Lab_HeightExt As System.Windows.Forms.Label
    ''' <summary>
    ''' Timer_DropList is another UI-thread timer, idle until enabled.
    ''' </summary>
    Friend WithEvents Timer_DropList As System.Windows.Forms.Timer
    Friend WithEvents Pan_Footnotes As System.Windows.Forms.Panel
    Friend WithEvents Btn_ClearSelections As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ToolStrip_CSVimport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Lab_Use As System.Windows.Forms.Label
    ''' <summary>
    ''' Rad_Licence and Rad_Chapter, if they sit in the same container, are mutually exclusive by
    ''' default, so checking one clears the other without extra code.
    ''' </summary>
    Friend WithEvents Rad_Licence As System.Windows.Forms.RadioButton
    Friend WithEvents Rad_Chapter As System.Windows.Forms.RadioButton
    Friend WithEvents Lab_MemChapInfo As System.Windows.Forms.Label
    Friend WithEvents SaveList As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Menu_SaveStay As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_SaveExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Menu_DiscardExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_TitleEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_ManageCSVimport As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Check_Junior and Check_Rookie are independent check boxes, so both may be checked at once.
    ''' </summary>
    Friend WithEvents Check_Junior As System.Windows.Forms.CheckBox
    Friend WithEvents Junior As System.Windows.Forms.ColumnHeader
    Friend WithEvents Menu_SortJunior As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' This and the declarations below use the bare type name ToolStripMenuItem, which resolves
    ''' only because System.Windows.Forms is imported at project level; the Imports in this file do
    ''' not include it.
    ''' </summary>
    Friend WithEvents ToolStrip_ShowJunior As ToolStripMenuItem
    Friend WithEvents ToolStrip_ShowRookie As ToolStripMenuItem
    Friend WithEvents Rookie As System.Windows.Forms.ColumnHeader
    Friend WithEvents Check_Rookie As System.Windows.Forms.CheckBox
    Friend WithEvents Menu_SortRookie As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DisplayToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Menu_Junior As ToolStripMenuItem
    Friend WithEvents Menu_Rookie As ToolStripMenuItem
    Friend WithEvents Menu_Level2 As ToolStripMenuItem
    Friend WithEvents Menu_MemChap As ToolStripMenuItem
    Friend WithEvents Menu_ShowBcNum As ToolStripMenuItem
    Friend WithEvents Menu_OnlineScoreSheet As ToolStripMenuItem

#Region " VARIABLES "
    Friend IsUpdated As Boolean                                 ' Main array XXlist(,) has been changed (will reset)
    Friend Lev2Used As Boolean                                  ' A Level 2 program is in use
    ''' <summary>
    ''' These Boolean flags all start False until other parts of the class set them.
    ''' </summary>
    Friend CtxLev2 As Boolean                                   ' Indicates the display of second choice level in Ctx_Header. 
    Friend LevChange As Boolean                                 ' Level Tray changed
    Friend Multi_Resets As Boolean
    Friend JustOnce As Boolean
    Friend Olist As Boolean
    Friend PnumSort As Boolean
    Friend Slist As Boolean
    ''' <summary>
    ''' Level and Levels are Strings, so they start as Nothing, not an empty string; VB's = treats
    ''' Nothing as equal to an empty string, but calling a member such as Length on them throws
    ''' until they are assigned.
    ''' </summary>
    Friend Level As String                                      ' .SelectedItem
    Friend Levels As String                                     ' .SelectedItem 
    Friend Lv1 As String                                        ' Set programs in use
    ''' <summary>
    ''' OldName also starts as Nothing; code that compares it with a new name must have stored the
    ''' earlier name first.
    ''' </summary>
    Friend OldName As String                                    ' Track changed pilot's name
    Friend CopyACtype As String                                 ' ACtype copied for new pilots on board
    Friend CopyACreg As String                                  ' ACreg copied for new pilots on board
    Friend RegPrefix As String
    Friend ChapterOrLicense As String                           ' Flags use of Licence No or Chapter Name
    ''' <summary>
    ''' RestartHere and Rp are integers that start at 0, which is itself a valid index, so 0 cannot
    ''' show that they have not been set.
    ''' </summary>
    Friend RestartHere As Integer
    Friend Rp As Integer
    Friend FormWidth As Integer
    Friend TableWidth As Integer
    ''' <summary>
    ''' These column indexes all start at 0, so until they are assigned, every one of them points at
    ''' the first column.
    ''' </summary>
    Friend MemNumCol As Integer, MemRegCol As Integer, PfstCol As Integer, TeamWCol As Integer, Level2Col As Integer, Status2Col As Integer
    Friend NameLength As Integer
    Friend NameStyle As Integer
    ''' <summary>
    ''' PxtrWidth and AlwaysColsWidth are plain integers starting at 0; any layout that uses them
    ''' before they are set gets zero width.
    ''' </summary>
    Friend PxtrWidth As Integer                                 ' Determines width when extra fields printed
    Friend AlwaysColsWidth As Integer
    Friend JnrCol As Integer, RkyCol As Integer, MfCol As Integer, ACtypCol As Integer, ACregCol As Integer
    Friend MultiCol As Integer, IdCol As Integer, ActvCol As Integer, Status1Col As Integer, BCnumCol As Integer
    ''' <summary>
    ''' Plast starts at 0 and has to be set before it can bound a loop over pilot numbers.
    ''' </summary>
    Friend Plast As Integer                                     ' Last pilot number in use on XXlist(,)
    ''' <summary>
    ''' Plist is declared without bounds, so it is Nothing until a ReDim gives it a size; reading it
    ''' earlier throws, and a ReDim without Preserve clears any values it already held.
    ''' </summary>
    Friend Plist() As Integer                                   ' List of pilot numbers
    ''' <summary>
    ''' NxtRevPilot and MxPlen start at 0 like the other integer fields.
    ''' </summary>
    Friend NxtRevPilot As Integer
    Friend MxPlen As Integer
#End Region

#Region " TEXT FIELD ARRAY REFERENCES for PILOT DETAILS FILE "
    ' Filename Fields indexes
    Friend Lpno As Integer, Lsex As Integer, Lnam As Integer, Ljnr As Integer, Lmem As Integer, Lchp As Integer, Ltyp As Integer
    ''' <summary>
    ''' These field indexes into the pilot details file all start at 0, so until they are assigned,
    ''' every one of them refers to the first field.
    ''' </summary>
    Friend Lreg As Integer, Lvl1 As Integer, Lhc1 As Integer, Lvl2 As Integer, Lhc2 As Integer, Lnat As Integer, Lact As Integer
    Friend Labc As Integer, Lmul As Integer, Lgdp As Integer, Lrok As Integer
#End Region

    ''' <summary>
    ''' CtxPos is a Point structure that starts at (0,0); assigning it copies the value, so later
    ''' changes to the copy do not change the field.
    ''' </summary>
    Friend CtxPos As System.Drawing.Point

End Class
