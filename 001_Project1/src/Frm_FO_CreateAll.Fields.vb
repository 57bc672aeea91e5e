' Declares the form's fixed-size arrays for its other partial parts, builds the designer controls
' in the constructor, and releases the designer's component container on disposal.
Partial Public Class Frm_FO_CreateAll

    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Friend GrpInfC(48) As Integer
    Friend GrpInfV(48) As Integer
    Friend FO_Arr(128) As String
    Friend FO_Wci(128) As String
    Friend FO_RptHdr(21) As String
    Friend FO_Table(1, 1) As String
    Friend PilotDat(1, 1) As String

    Friend GrpInfA(48) As String
    Friend GrpInfB(48) As String

    Friend MultiList(0) As String
    Friend MultiDat(2, 1) As String

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then components.Dispose()
        Finally
            ' Kept in Finally so base disposal still runs if components.Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
