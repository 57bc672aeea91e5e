' Declares the designer-side fields of a Windows Forms window. Each control is held in a Friend
' WithEvents field, so any method of the class that has a Handles clause on that field receives
' its events. A region of Friend variables holds the window's working state: zoom and offset
' values, scroll centres, the working image, title text, print flags and cursors. None of these
' fields has an initializer, so each Integer and Double starts at zero, each Boolean at False, and
' each String, Image and Cursor at Nothing until code assigns it. Being Friend, all of them can be
' read and written by any code in the same assembly, not only by the form.
Imports System
Imports System.IO
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports System.Windows.Forms
Imports Microsoft.VisualBasic.FileIO
Imports System.Math
Imports System.Drawing.Image
Imports System.Security.Permissions
Imports System.ComponentModel
Imports System.Threading
Imports System.Drawing.Bitmap

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_SequenceImageEditor
  Inherits System.Windows.Forms.Form

  'Required by the Windows Form Designer
  Private components As System.ComponentModel.IContainer

  ''' <summary>
  ''' Because the field is WithEvents, assigning a different scroll bar to it moves every
  ''' Handles-clause handler from the old control to the new one, and setting it to Nothing leaves
  ''' no handler attached.
  ''' </summary>
  Friend WithEvents Hscrollbar As System.Windows.Forms.HScrollBar
  Friend WithEvents Vscrollbar As System.Windows.Forms.VScrollBar
  Friend WithEvents Btn_Save As System.Windows.Forms.Button
  Friend WithEvents Lab_SeqStyle As System.Windows.Forms.Label
  Friend WithEvents Lab_Pilot As System.Windows.Forms.Label
  Friend WithEvents Label2 As System.Windows.Forms.Label
  Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
  Friend WithEvents Size_Zoom As System.Windows.Forms.TrackBar
  Friend WithEvents Btn_GrabNew As System.Windows.Forms.Button
  Friend WithEvents Label5 As System.Windows.Forms.Label
  ''' <summary>
  ''' A Windows Forms Timer raises Tick on the thread running the form's message loop, so its
  ''' handler can touch controls directly. It raises nothing until Enabled is True or Start is
  ''' called.
  ''' </summary>
  Friend WithEvents Timer_ImgRefresh As System.Windows.Forms.Timer
  Friend WithEvents Pbx_Image As System.Windows.Forms.PictureBox
  Friend WithEvents Lab_NoImage As System.Windows.Forms.Label
  Friend WithEvents Lab_ImageStatus As System.Windows.Forms.Label
  Friend WithEvents Rad_SortPname As System.Windows.Forms.RadioButton
  Friend WithEvents Rad_SortPnum As System.Windows.Forms.RadioButton
  Friend WithEvents Lab_SortPilotsBy As System.Windows.Forms.Label
  Friend WithEvents HdrStrip_2 As System.Windows.Forms.Label
  Friend WithEvents Btn_Output As System.Windows.Forms.Button
  Friend WithEvents OutputList As System.Windows.Forms.ContextMenuStrip
  Friend WithEvents Output_PrevList As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents Output_PrintList As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
  Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents Menu_PrevList As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents Menu_PrintList As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents Menu_Info As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
  Friend WithEvents ToolStrip_PrevList As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents ToolStrip_PrintList As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents ToolStrip_DeleteImage As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
  Friend WithEvents ToolStrip_PageSizeAndMargins As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents ToolStrip_Help As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents FunctionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents Menu_DeleteImage As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
  Friend WithEvents Menu_Undo As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents ToolStrip_Undo As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents ComboFUident As System.Windows.Forms.ComboBox
  Friend WithEvents Lab_Funk As System.Windows.Forms.Label
  ''' <summary>
  ''' PrintDocument raises PrintPage once per page after Print is called, and a handler asks for
  ''' another page by setting HasMorePages to True.
  ''' </summary>
  Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
  Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
  Friend WithEvents Pbx_Title As System.Windows.Forms.PictureBox
  Friend WithEvents Output_Prev4Up As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
  Friend WithEvents Output_Print4Up As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents Menu_Save As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
  Friend WithEvents Ctx_Save As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
  Friend WithEvents Menu_Margins As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents Menu_DialogList As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents Menu_Dialog4Up As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
  Friend WithEvents Output_DialogList As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents Output_Dialog4Up As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents ToolStrip_DialogList As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents ToolStrip_Dialog4Up As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents Timer_DropList As System.Windows.Forms.Timer
  Friend WithEvents Menu_BoxOutline As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents Btn_CloseForm As System.Windows.Forms.Button
  Friend WithEvents Rad_Number As System.Windows.Forms.RadioButton
  Friend WithEvents Btn_GrabClipboard As System.Windows.Forms.Button
  Friend WithEvents Menu_TitleEdit As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents Btn_Scale As System.Windows.Forms.Button
  Friend WithEvents Panel5 As System.Windows.Forms.Panel
  Friend WithEvents HdrStrip_6 As System.Windows.Forms.Label
  Friend WithEvents MenuImageSize As System.Windows.Forms.ToolStripMenuItem

#Region " Global Variables"
  'Picturebox & image related
  
  Friend MsdnX, MsdnY, PboxX, PboxY As Integer
  Friend ZminInt As Integer
  ''' <summary>
  ''' One As clause covers every name before it, so all seven are Double and keep fractional zoom
  ''' and offset values. Each starts at 0.0, so dividing by Zoom or Zmin before assignment yields
  ''' Infinity or NaN rather than an exception.
  ''' </summary>
  Friend Zwide, Zhigh, Zmin, OffsetX, OffsetY, Zoom, Zoom1st As Double 'OffsetY  - Prarameters to locate an image in the Picturebox
  ''' <summary>
  ''' Both names are Image references, so assigning one to the other shares a single image object
  ''' rather than copying it. Both start as Nothing.
  ''' </summary>
  Friend WkgSeqImg, CopyImage As Image  'working sequence image
  Friend nseq As Integer
  Friend CntrX, CntrY, CntrXdn, CntrYdn As Integer    'for scrollbar operation
  Friend NewPbxH As Integer           'Height above title
  Friend EraseCursor As Cursor
  Friend WorkStarted As Boolean
  ''' <summary>
  ''' Rectangle is a structure, so it starts as Rectangle.Empty with all four values zero, and
  ''' assignment copies its values.
  ''' </summary>
  Friend ZoomRect As Rectangle
  Friend ImageIsFromFile As Boolean   'to signify that image is from file and needs saving
  Friend IsUpdated As Boolean         'to determine if editor should update display on exit
  Friend PbxMouseDown As Boolean
  Friend SeqNum As Integer            'Sequence number of image of the event
  ''' <summary>
  ''' All four are String under the single As clause. They start as Nothing, so calling a String
  ''' method on one before it is assigned throws NullReferenceException.
  ''' </summary>
  Friend ImgStat1, ImgStat2, ImgStat3, ImgStat4 As String
  Friend RefreshTitle As Boolean
  'Sequence title related
  Friend RefreshBG As Boolean
  Friend ImgTitle1 As String
  Friend ImgTitle2 As String
  Friend ComPname As String           'to use if image is from file
  Friend SeqTitle As String           'title text from results file
  Friend PilotName As String
  Friend RestartHere As Integer

  'print & 4-up editors
  Friend PrintList, Minimising, CopiedImage As Boolean
  ''' <summary>
  ''' All four are Integer under the single As clause and start at zero.
  ''' </summary>
  Friend Pick, Py, Pn, ImgBlnkLines As Integer
  ''' <summary>
  ''' All six are String under the single As clause and start as Nothing.
  ''' </summary>
  Friend ImgSrc1, ImgSrc2, ImgSrc3, ImgSrc4, ImgSrc5, ImgSrc6 As String
  Friend CopyImgNam As String 'to hold original name
  'form display and use
  Friend FormIsOpen As Boolean
  Friend LibraryImage As Boolean
  Friend JustGrabbed As Boolean
  Friend JustPasted As Boolean
  Friend CurHand As Boolean
  Friend Olist As Boolean
  'vali values
  Friend BrtVal, ConVal As Integer
  Friend TrkVal As Integer
  Friend CntrX1st, CntrY1st As Integer
  Friend Hscroll1st, Vscroll1st As Integer
  Friend SizeZoom1st As Integer

  Friend tx As String
  ''' <summary>
  ''' Point is a structure, so assigning MouseDownPoint to MouseNewPoint copies its X and Y rather
  ''' than linking the two. Both start at (0, 0).
  ''' </summary>
  Friend MouseDownPoint, MouseNewPoint As Point

  'for reposition triangles and highlight drawing
  Friend CurHandOpen, CurHandShut As Cursor
#End Region



End Class
