' Declares the fields behind a Windows Forms window: labels, text boxes, check boxes, radio
' buttons, buttons, picture boxes, panels, a menu strip with its items and separators, a context
' menu and a tooltip component. It also declares form-wide fields for strings, string arrays,
' integers, booleans and control references, which the form's methods can share. Controls declared
' WithEvents can have their events handled by methods that carry Handles clauses. All fields start
' at their type defaults: Nothing for strings, arrays and references, 0 for integers and False for
' booleans.
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_KpFileEditCreate
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each WithEvents field ties any Handles clause that names it to whatever control the field
    ''' holds at that moment. Assigning a different control moves those handlers to it, and
    ''' assigning Nothing detaches them.
    ''' </summary>
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    ''' <summary>
    ''' These controls are reached through their exact field names. Renaming one means updating
    ''' every reference and every Handles clause that uses it, or the code stops compiling.
    ''' </summary>
    Friend WithEvents Txt_Pn02 As System.Windows.Forms.TextBox
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents _Label3_0 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Txt_Va05 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Pn03 As System.Windows.Forms.TextBox
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Chk_Pn07 As System.Windows.Forms.CheckBox
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Chk_Pn01 As System.Windows.Forms.CheckBox
    Friend WithEvents Txt_Pn05 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Va01 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Txt_Va07 As System.Windows.Forms.TextBox
    Friend WithEvents Chk_Pn03 As System.Windows.Forms.CheckBox
    Friend WithEvents Txt_Va04 As System.Windows.Forms.TextBox
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Chk_Pn02 As System.Windows.Forms.CheckBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Txt_Pn06 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Pn08 As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    ''' <summary>
    ''' MenuStrip1 is the top-level menu bar. The ToolStripMenuItem fields that follow raise Click
    ''' through their own WithEvents fields, so each item can have its own handler.
    ''' </summary>
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents UtilitiesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_CopyKsAndPs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Btn_SaveTheFile As System.Windows.Forms.Button
    ''' <summary>
    ''' One ToolTip component can serve many controls. The text for each control is registered per
    ''' control, so a control with no registered text shows no tip.
    ''' </summary>
    Friend WithEvents ToolTips As System.Windows.Forms.ToolTip
    Friend WithEvents Menu_ClearAllFigCodes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_ClearKfactors As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_SetFigCodesAtoE As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_ClearOallKsandPs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Menu_SortDataSets As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_SetFigCodesAtoJ As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Txt_SaveTarget As System.Windows.Forms.TextBox
    Friend WithEvents Btn_BrowseSave As System.Windows.Forms.Button
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Txt_ImportFrom As System.Windows.Forms.TextBox
    Friend WithEvents Btn_BrowseImport As System.Windows.Forms.Button
    Friend WithEvents Txt_SaveFileName As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Txt_TargetYear As System.Windows.Forms.TextBox
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Combo_DataSets As System.Windows.Forms.ComboBox
    Friend WithEvents Menu_DeleteThisDataSet As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_RestoreLastDataSet As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Menu_AddNewDataSet As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_PasteKsOnly As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_PasteOKsAndPs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Btn_AddNewSet As System.Windows.Forms.Button
    Friend WithEvents Menu_EditDataSetTitle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Btn_EditDataSetTitle As System.Windows.Forms.Button
    Friend WithEvents Menu_SetToNewYear As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Pbx_Help As System.Windows.Forms.PictureBox
    Friend WithEvents Lab_Fcode10 As System.Windows.Forms.Label
    Friend WithEvents Lab_Fcode09 As System.Windows.Forms.Label
    Friend WithEvents Lab_Fcode08 As System.Windows.Forms.Label
    Friend WithEvents Lab_Fcode07 As System.Windows.Forms.Label
    Friend WithEvents Lab_Fcode06 As System.Windows.Forms.Label
    Friend WithEvents Lab_Fcode05 As System.Windows.Forms.Label
    Friend WithEvents Lab_Fcode04 As System.Windows.Forms.Label
    Friend WithEvents Lab_Fcode03 As System.Windows.Forms.Label
    Friend WithEvents Lab_Fcode02 As System.Windows.Forms.Label
    Friend WithEvents Lab_Fcode01 As System.Windows.Forms.Label
    ''' <summary>
    ''' Rad_Known and Rad_FreeKnown are radio buttons. When they share a parent container and keep
    ''' their default AutoCheck, checking one clears the other.
    ''' </summary>
    Friend WithEvents Rad_Known As System.Windows.Forms.RadioButton
    Friend WithEvents Rad_FreeKnown As System.Windows.Forms.RadioButton
    Friend WithEvents Label63 As System.Windows.Forms.Label
    ''' <summary>
    ''' Ctx_Fcodes appears on right-click only for controls whose ContextMenuStrip property is set
    ''' to it. Declaring it here attaches it to nothing.
    ''' </summary>
    Friend WithEvents Ctx_Fcodes As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Lab_Fcode14 As System.Windows.Forms.Label
    Friend WithEvents Lab_Fcode13 As System.Windows.Forms.Label
    Friend WithEvents Lab_Fcode12 As System.Windows.Forms.Label
    Friend WithEvents Lab_Fcode11 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents MenuSaveAsImportFolder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuSaveNameAsImportFrom As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuSetCurrentYear As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Pan_Ok As System.Windows.Forms.Panel
    Friend WithEvents Pbox_FileUpdated As System.Windows.Forms.PictureBox
    Friend WithEvents Menu_SetFileCriteria As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_CloseAndExit As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The short type names here refer to the same System.Windows.Forms types that the fully
    ''' qualified declarations above use.
    ''' </summary>
    Friend WithEvents Txt_SourceYear As TextBox
    Friend WithEvents Lab_Fcode20 As Label
    Friend WithEvents Lab_Fcode19 As Label
    Friend WithEvents Lab_Fcode18 As Label
    Friend WithEvents Lab_Fcode17 As Label
    Friend WithEvents Lab_Fcode16 As Label
    Friend WithEvents Lab_Fcode15 As Label
    Friend WithEvents Panel1 As Panel

    ''' <summary>
    ''' These plain Friend fields carry no WithEvents, so assigning them wires no handlers. Other
    ''' code in the same assembly can read and change them. The strings stay Nothing until assigned,
    ''' so calling an instance method on one before then throws NullReferenceException.
    ''' </summary>
    Friend DelDatSet, DelDatName As String
    Friend Kf_Over As String
    ''' <summary>
    ''' Kcopy and Pcopy are declared without bounds, so each is Nothing until it is assigned or
    ''' sized with ReDim. Indexing either before that throws. Their lengths are independent of each
    ''' other.
    ''' </summary>
    Friend Kcopy() As String
    Friend Pcopy() As String
    ''' <summary>
    ''' CBx is also unsized and stays Nothing until assigned, like the arrays above.
    ''' </summary>
    Friend CBx() As String
    Friend KfTxBxName As String
    Friend KPsetTitle As String
    Friend OpenFrom As String
    Friend AllFile As String
    Friend DatFile As String
    Friend SaveTo As String
    Friend Wkg_Title As String
    Friend Tx As String
    ''' <summary>
    ''' KfInFocus and KPsetLineNo start at 0. Before any assignment, that default cannot be told
    ''' apart from a deliberately stored 0.
    ''' </summary>
    Friend KfInFocus As Integer
    Friend KPsetLineNo As Integer
    ''' <summary>
    ''' TxBx, Flab and Ckbx are typed references without WithEvents. Storing a control in one of
    ''' them attaches no handlers and does not move the control. Each starts as Nothing.
    ''' </summary>
    Friend TxBx As System.Windows.Forms.TextBox
    Friend Flab As System.Windows.Forms.Label
    Friend Ckbx As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' One As Boolean clause types all four names here, so each is a Boolean and each starts False.
    ''' </summary>
    Friend AddNewSet, FigCodesOn, IsUpdated, NotNow As Boolean
    ''' <summary>
    ''' Item is typed as Control, so it can hold any control. Members that belong only to a derived
    ''' type, such as TextBox.SelectionStart, need a cast such as DirectCast before use.
    ''' </summary>
    Friend Item As Control

    ''' <summary>
    ''' NewTxb and NewBtn are declared WithEvents but are not created here. They stay Nothing, and
    ''' any handlers bound to them stay silent, until a TextBox or Button instance is assigned.
    ''' Assigning a fresh instance later moves those handlers to the new control.
    ''' </summary>
    Friend WithEvents NewTxb As TextBox
    Friend WithEvents NewBtn As Button
End Class
