Partial Class Frm_MainForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    Public WithEvents Lab_ACROver As System.Windows.Forms.Label
    Public WithEvents TextPilotsEntered As System.Windows.Forms.Label
    Public WithEvents TextSD As System.Windows.Forms.Label
    Public WithEvents TextCJ As System.Windows.Forms.Label
    Public WithEvents TextCD As System.Windows.Forms.Label
    Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents TextSponsors As System.Windows.Forms.Label
    Public WithEvents TextClubName As System.Windows.Forms.Label
    Public WithEvents TextDateRange As System.Windows.Forms.Label
    Public WithEvents TextMainTrophy As System.Windows.Forms.Label
    Public WithEvents TextAirfield As System.Windows.Forms.Label
    Public WithEvents TextEventName As System.Windows.Forms.Label
    Public WithEvents TextFilename As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents menu_file As ToolStripMenuItem
    Public WithEvents menu_sequence_levels As ToolStripMenuItem
    Public WithEvents menu_sequence_makenew As ToolStripMenuItem
    Public WithEvents separator7 As ToolStripSeparator
    Public WithEvents menu_sequence As ToolStripMenuItem
    Public WithEvents menu_registration_registerps As ToolStripMenuItem
    Public WithEvents menu_registration_regjudges As ToolStripMenuItem
    Public WithEvents menu_registration_allocatejudges As ToolStripMenuItem
    Public WithEvents separator6 As ToolStripSeparator
    Public WithEvents menu_registration_keypersonnel As ToolStripMenuItem
    Public WithEvents menu_registration As ToolStripMenuItem
    Public WithEvents menu_marks As ToolStripMenuItem
    Public WithEvents menu_results_makenew As ToolStripMenuItem
    Public WithEvents menu_results_printresults As ToolStripMenuItem
    Public WithEvents separator8 As ToolStripSeparator
    Public WithEvents menu_results_webresults As ToolStripMenuItem
    Public WithEvents menu_results As ToolStripMenuItem
    Public WithEvents menu_help_helpsystem As ToolStripMenuItem
    Public WithEvents menu_help_about As ToolStripMenuItem
    Public WithEvents menu_help As ToolStripMenuItem
    Public WithEvents MainMenu1 As MenuStrip
End Class
