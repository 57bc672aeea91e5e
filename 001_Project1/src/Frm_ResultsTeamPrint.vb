' Declares a Windows Forms form whose menu items, buttons, check boxes, timers, panels, labels and
' picture boxes are WithEvents fields, along with a block of Friend fields holding Boolean flags,
' strings, integers and one Double. The DesignerGenerated attribute marks the class as maintained
' by the Windows Forms Designer. Because every one of these fields is Friend, any code in the same
' assembly can read or change them, not just this form. Their values persist for the life of each
' form instance, and their meaning comes only from the code that assigns them.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_ResultsTeamPrint
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control below is WithEvents, so a method whose Handles clause names it is wired to its
    ''' events automatically. Assigning a new object to the field moves that wiring to the new
    ''' object.
    ''' </summary>
    Friend WithEvents Output_Preview As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Output_Print As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Btn_Output As System.Windows.Forms.Button
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Menu_Highlight As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Menu_PrintDialog As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Output_PrintDialog As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip_PrintDialog As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Chk_Footer As System.Windows.Forms.CheckBox
    Friend WithEvents Timer_DropList As System.Windows.Forms.Timer
    Friend WithEvents Btn_CloseForm As System.Windows.Forms.Button
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Pan_WarmUpMessage As System.Windows.Forms.Panel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Timer_WarmUp As System.Windows.Forms.Timer
    Friend WithEvents Chk_FullTeamSize As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Output_Check As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Output_ExcelCSV As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Output_ASCIItextfile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStrip_ResultInNotepad As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_HeldScoreSheetList As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_ReportInfo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Lab_JnrRpts As System.Windows.Forms.Label
    Friend WithEvents Pan_Jnr As System.Windows.Forms.Panel
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents Btn_RptInfo As System.Windows.Forms.Button


    'GLOBAL VARIABLES
    Friend FormIsShowing As Boolean
    ''' <summary>
    ''' These Booleans start as False and keep whatever value they are given until reassigned, so a
    ''' flag set during one action still holds in the next.
    ''' </summary>
    Friend TeamRanked As Boolean
    Friend FullTeamReqd As Boolean
    Friend NatMsgUsed As Boolean
    Friend TeamsOK As Boolean
    Friend Olist As Boolean

    ''' <summary>
    ''' These strings start as Nothing rather than as an empty string until they are first assigned.
    ''' </summary>
    Friend Meds As String
    Friend FSteams As String
    Friend MF_Both As String
    Friend Rtok As String
    Friend Rtxt As String
    Friend SeqNos As String
    Friend Team As String
    Friend trep As String

    ''' <summary>
    ''' Every Integer here starts at 0 for each new form instance.
    ''' </summary>
    Friend NumLinks As Integer
    Friend Tnxt As Integer
    Friend OS_Master As Integer
    Friend OS As Integer
    Friend OS_Team As Integer
    Friend OS_Pnum As Integer
    Friend OS_MF As Integer
    Friend OS_Pilot As Integer
    Friend OS_Level As Integer
    Friend OS_AcTyp As Integer
    Friend OS_AcReg As Integer
    Friend OS_Score As Integer
    Friend OS_Ttls As Integer
    Friend Vlft As Integer
    Friend Vcount As Integer
    Friend MedWide As Integer
    Friend OS_Pcnt As Integer
    Friend rnk As Integer
    Friend Trank As Integer
    Friend PageNum As Integer
    Friend Pn As Integer
    Friend RankTtl As Integer
    Friend ReStartHere As Integer
    Friend Tline As Integer
    Friend Tcols As Integer
    Friend Trows As Integer
    Friend TeamP1 As Integer
    Friend SeqExcl As Integer
    Friend ColExcl As Integer

    ''' <summary>
    ''' Tscore is the only Double field, and it starts at 0.0.
    ''' </summary>
    Friend Tscore As Double

End Class
