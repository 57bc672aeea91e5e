' Builds the report print form through its designer setup and frees designer-held components when
' the form is disposed.
Partial Class Frm_ResultsReportPrint
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Friend AllDat(1, 1) As String, Pnow(1) As String, PrtMtx(0, 0) As String

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on explicit disposal, not during finalization.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
