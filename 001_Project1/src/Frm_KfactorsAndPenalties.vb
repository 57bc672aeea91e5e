' Declares the controls, menus, timers and form-wide state fields of a Windows Forms form class,
' with no methods of its own. Because the class is Partial, these declarations merge with any
' other Partial declaration of the same class into one type. Every control is a Friend WithEvents
' field, so any code in the assembly can reach it, and handlers bound with Handles clauses follow
' whichever instance the field holds. The plain Friend fields carry flags, counters and text
' between event handlers for the life of one form instance. Imports System.Math lets Math members
' be called here without the Math prefix.
Imports System.Math

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_KfactorsAndPenalties
    Inherits System.Windows.Forms.Form

    ' =============================================================================================================================================
    ' This Form enables the pilot to be assigned penalties for exceeding time limits, busting max height limit, etc.
    ' It now also enables the assignment of individual Kfactors for competitors, and for Software transfer
    ' (as subroutines in Class_SoftwareAndRoutines.vb in DRARATIA_Products_etc .NET app TransData project).
    ' The form itself is opened from the Compile_Results button on Frm_Maneuvers.
    ' =============================================================================================================================================

    ' ==========================================================================================================================================================================
    ' This Form is Part 3 of the Frm_Maneuvers Form Code
    ' (Frm_Maneuvers.Designer.vb; Frm_Maneuvers.vb; Frm_Maneuvers_ManKPdata.vb; Frm_Maneuvers_pg3_KfactorsAndPenalties.vb).
    ' ==========================================================================================================================================================================

    ' ==================================================================================================
    ' It is assumed that the DB table "ManKfacts" in the cutdown "Results" database has been opened and
    ' populated with fresh data, for list filling, field search, and data retrieval,
    ' because the "OpenTable" sub is still in effect in "form_load"
    ' ==================================================================================================

    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each label is a Friend WithEvents field, so assigning a new Label to it moves any
    ''' Handles-clause handlers from the old instance to the new one, and setting it to Nothing
    ''' leaves those handlers unbound until another instance is assigned.
    ''' </summary>
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Lab_SFandFUinfo As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    ''' <summary>
    ''' One ToolTip component can hold tip text for any number of controls, each registered with
    ''' SetToolTip, so this single field can serve every control on the form.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Lab_SFright As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, and only while Enabled is True, once per
    ''' Interval in milliseconds. Its handler can therefore touch controls directly, but a slow Tick
    ''' handler freezes the form while it runs.
    ''' </summary>
    Friend WithEvents Timer_NoPilot As System.Windows.Forms.Timer
    Friend WithEvents Lab_MaxKexceeded As System.Windows.Forms.Label
    Friend WithEvents Timer_MaxK As System.Windows.Forms.Timer
    ''' <summary>
    ''' The MenuStrip holds the top-level menu entries. Each ToolStripMenuItem declared below raises
    ''' Click when chosen. The ToolStripSeparator fields only divide groups visually and raise no
    ''' command.
    ''' </summary>
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents OutputToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Preview As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Print As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Logo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Menu_Highlight As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UtilitiesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Locking As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Defaults As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Info As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MainMenu_ImportKP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_DelFigs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' Every Timer field keeps raising Tick at each Interval until it is stopped. A timer meant to
    ''' act once, such as hiding a message after a delay, must stop itself inside its own Tick
    ''' handler, or the handler repeats.
    ''' </summary>
    Friend WithEvents Timer_MsgOff As System.Windows.Forms.Timer
    Friend WithEvents Lab_NoPilotsRegd As System.Windows.Forms.Label
    ''' <summary>
    ''' Radio buttons are mutually exclusive only among those that share the same parent container.
    ''' Checking one clears the others in that container and raises CheckedChanged on both, so a
    ''' handler runs once for the button turning off and once for the one turning on.
    ''' </summary>
    Friend WithEvents Rad_SortPname As System.Windows.Forms.RadioButton
    Friend WithEvents Rad_SortPnum As System.Windows.Forms.RadioButton
    Friend WithEvents Lab_SortPilotsBy As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents MainMenu_ImportOpenAeroKs As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A ContextMenuStrip appears only when it is assigned to a control's ContextMenuStrip property
    ''' or opened with Show. Its items raise Click exactly as the main-menu items do, so two items
    ''' can run the same handler.
    ''' </summary>
    Friend WithEvents ImpExpMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents MainMenu_ExportKP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' TextChanged fires on every keystroke and also whenever code assigns Text. Code that fills
    ''' this box programmatically will therefore trigger its handler unless a flag suppresses it.
    ''' </summary>
    Friend WithEvents Txt_FUbyKey As System.Windows.Forms.TextBox
    Friend WithEvents Menu_ClearKfactors As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' SelectedIndexChanged fires when code changes SelectedIndex or refills Items, not only on
    ''' user picks. A handler can run while the list is still being loaded, with SelectedIndex at -1
    ''' if nothing is selected.
    ''' </summary>
    Friend WithEvents ComboFUident As System.Windows.Forms.ComboBox
    Friend WithEvents Lab_Funk1 As System.Windows.Forms.Label
    Friend WithEvents Lab_PilotFunk1 As System.Windows.Forms.Label
    Friend WithEvents Lab_PilotFunk2 As System.Windows.Forms.Label
    Friend WithEvents Rad_SortNat As System.Windows.Forms.RadioButton
    Friend WithEvents Txt_OK03 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_OK01 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Ot02 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_OK02 As System.Windows.Forms.TextBox
    Friend WithEvents Label79 As System.Windows.Forms.Label
    ''' <summary>
    ''' CheckedChanged fires both when the user clicks and when code sets Checked. Setting Checked
    ''' to the value it already holds raises no event.
    ''' </summary>
    Friend WithEvents Chk_OK1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Chk_OK3 As System.Windows.Forms.CheckBox
    Friend WithEvents Txt_Ot01 As System.Windows.Forms.TextBox
    Friend WithEvents Chk_OK2 As System.Windows.Forms.CheckBox
    Friend WithEvents Txt_Ot03 As System.Windows.Forms.TextBox
    Friend WithEvents Label126 As System.Windows.Forms.Label
    Friend WithEvents Label128 As System.Windows.Forms.Label
    ''' <summary>
    ''' Hiding or disabling a Panel also hides or disables every control inside it. One panel's
    ''' Visible or Enabled therefore switches its whole group, whatever the child controls' own
    ''' settings are.
    ''' </summary>
    Friend WithEvents Pan_Seq As System.Windows.Forms.Panel
    Friend WithEvents HdrStrip_1 As System.Windows.Forms.Label
    Friend WithEvents Pan_KFs As System.Windows.Forms.Panel
    Friend WithEvents HdrStrip_KFs As System.Windows.Forms.Label
    Friend WithEvents Pan_Pens As System.Windows.Forms.Panel
    Friend WithEvents HdrStrip_62 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Rad_Level As System.Windows.Forms.RadioButton
    Friend WithEvents Rad_Title As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Menu_ClearPenalties As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Lab_Note3 As System.Windows.Forms.Label
    Friend WithEvents Pan_FigNote As System.Windows.Forms.Panel
    Friend WithEvents Lab_Note1 As System.Windows.Forms.Label
    Friend WithEvents Lab_Note2 As System.Windows.Forms.Label
    Friend WithEvents Menu_UndoChanges As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Pan_SeqVer As System.Windows.Forms.Panel
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Timer_SeqVer As System.Windows.Forms.Timer
    Friend WithEvents Timer_NoPilots As System.Windows.Forms.Timer
    Friend WithEvents Menu_Margins As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A PictureBox shows whatever Image is assigned to it and raises Click like a button, so it
    ''' can serve both as an indicator and as a clickable control.
    ''' </summary>
    Friend WithEvents Pbx_Lock As System.Windows.Forms.PictureBox
    Friend WithEvents OutputList As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents OutputPreview As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OutputPrint As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Button Click fires for mouse clicks and also for Enter or Space while the button has focus.
    ''' PerformClick raises it from code.
    ''' </summary>
    Friend WithEvents Btn_Output As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Menu_CheckPilotsMasterKs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Menu_PrintDialog As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Output_PrintDialog As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer_DropList As System.Windows.Forms.Timer
    ''' <summary>
    ''' The several timers run independently of each other, and each starts only when its own
    ''' Enabled is set.
    ''' </summary>
    Friend WithEvents Timer_SetMenus As System.Windows.Forms.Timer
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Menu_webseqdiags As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Btn_SaveClose As System.Windows.Forms.Button
    Friend WithEvents Ctx_Preview As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Ctx_Print As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Ctx_PrintDialog As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Ctx_PrintPageSizeAndMargins As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Ctx_Highlight As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Ctx_ImportKP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Ctx_ImportOpenAero As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Ctx_ExportKP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Ctx_ClearKfactors As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Ctx_ClearPenalties As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Ctx_DelFigs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Ctx_Logo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Ctx_SeqLocking As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Ctx_UserOptions As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Ctx_HelpSystem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Ctx_UndoChanges As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Menu items may be shared between this strip and the others only by wiring the same handler.
    ''' A ToolStripMenuItem instance belongs to one strip at a time, so each strip declares its own
    ''' items.
    ''' </summary>
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents SaveList As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Menu_SaveStay As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_SaveExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Menu_DiscardExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Ctx_SaveStay As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Ctx_SaveExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Ctx_DiscardExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BtnMenu_ImportStoredKP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BtnMenu_ImportOpenAeroK As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BtnMenu_ExportStoredKP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Rad_Number As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Like the other timers, this one raises no Tick at all until code enables it.
    ''' </summary>
    Friend WithEvents Timer_Kmatch As System.Windows.Forms.Timer
    Friend WithEvents Menu_EditStoredKP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Menu_TitleEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HdrStrip_61 As System.Windows.Forms.Label
    ''' <summary>
    ''' Pan_Ko, like the other panels, carries its child controls' visibility with its own.
    ''' </summary>
    Friend WithEvents Pan_Ko As System.Windows.Forms.Panel


    ' ############################################################################################################################################
    ' HERE ARE THE BOOTPRINTS AND FIXED PARAMETER DECLARATIONS FOR ME TO EDIT

    ' BOOTPRINTS:
    Friend Del_KP, GotFoc, IsUpdated, K2typeSeq, SkipDialog As Boolean
    ''' <summary>
    ''' Several names share one As clause here, so every one of them is a Boolean and starts False.
    ''' These fields keep their values for as long as this form instance exists, including across
    ''' Hide and Show, until code sets them again.
    ''' </summary>
    Friend NowTotalingKs, FormIsShowing, ShowMaxKmsg, FkFu_DataExtg As Boolean
    Friend RevFkFuData, DelKsRequested, DoItAnyway, NoKs As Boolean   ' The latter flag refers to "Kfactors Declared Zero" button.
    Friend NotNow, Slist, Olist As Boolean
    ''' <summary>
    ''' All of these are Integer and start at 0. Code that reads one before any assignment sees 0
    ''' rather than raising an error, so 0 cannot by itself signal that a value was set.
    ''' </summary>
    Friend FP, nseq, Import, KfInFocus, MaxLinks, NumLinks, Note1Ht, Note2Ht, Note3Ht As Integer
    ''' <summary>
    ''' These fields persist for the life of the form instance rather than for one event call. A
    ''' value stored by one handler is still there when a later handler reads it.
    ''' </summary>
    Friend SeqNum, PilNum, LastSeq, LastPil As Integer
    ''' <summary>
    ''' All five are String and start as Nothing, not as text. Calling a member such as Trim or
    ''' Length on one before it is assigned throws NullReferenceException, while the VB Len function
    ''' returns 0 for Nothing.
    ''' </summary>
    Friend Kf_Over, Trigger, Slock, KfTxBxName, TargetOpenAeroFile As String
    Friend PorG As String
    ''' <summary>
    ''' Each String field declared singly here follows the same rule: it stays Nothing until
    ''' assigned, so members must not be called on it before then.
    ''' </summary>
    Friend MasterK As String
    Friend McAullyK As String
    Friend FgId As String
    Friend FUtxt As String
    Friend Ftype As String
    Friend CodesUsed As String
    Friend MsgTyp As String ' Declares usage of variable MsgTyp which enables choice of messagebox type to be used.
    Friend SeqShown As String
    Friend PilShown As String
    Friend MstrLastIdent As String   ' For holding Ident number of last entry in Master DB.
    Friend TxSeq As String
    Friend TxPil As String
    Friend WithEvents TransMark As String
    ' COMMENT: Bootprint to be updated when a new form is created.

    ' ###########################################################################################################################################

    ' Can't declare a parameter as () then change it to !(). So
    ' best to declare it as !() at the start.
    Friend Item As Object
    ''' <summary>
    ''' ComboBox, TextBox and Panel are reference types, so assigning a form control to one of these
    ''' fields stores a reference to that same control, not a copy. Changing a property through
    ''' Cmbx, Tbox or Panl therefore changes the control on the form. Because these fields lack
    ''' WithEvents, no Handles clause can bind to them.
    ''' </summary>
    Friend Cmbx As ComboBox
    Friend Tbox As TextBox
    Friend Panl As Panel
    ' No "M_" vars employed here yet. Not needed.
End Class
