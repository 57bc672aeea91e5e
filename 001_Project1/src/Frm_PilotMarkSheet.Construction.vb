' Holds state fields for the marks entry form and releases designer-created components when the
' form is disposed.
Imports System.Drawing.Color
Imports System.Drawing.Drawing2D
Partial Friend Class Frm_PilotMarkSheet '  ******************MARKS ENTRY SCREEN********************
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Friend TB_Ctrls As New Microsoft.VisualBasic.Collection
    Friend NewPenGrpBox As New System.Windows.Forms.GroupBox
    Friend NewPenPanel As New System.Windows.Forms.Panel
    Friend CJcolour As System.Drawing.Color = System.Drawing.Color.Aqua
    ''' <summary>
    ''' Bounds are inclusive, so this starts as a 2 by 2 table, and any larger size needs ReDim.
    ''' </summary>
    Friend RwMkTable(1, 1) As String
    Friend HzAvTable(1, 1) As String
    ''' <summary>
    ''' Inclusive bounds give 21 by 16 entries.
    ''' </summary>
    Friend Pcomments(20, 15) As String
    Friend PenList(15) As String
    Friend JdgMatrix(1) As Integer
    Friend WithEvents TransMark As String = ""

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit dispose where the container exists.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class
