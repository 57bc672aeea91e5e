Partial Public Class Frm_KfactorsAndPenalties
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    ''' <summary>
    ''' VB array bounds are upper indices, so (20) gives 21 elements, 0 through 20.
    ''' </summary>
    Friend FkFu_DataKf(20) As String
    Friend FkFu_DataLtr(20) As String
    Friend Kcopy(40) As String
    Friend Pcopy(45) As String
    Friend CBx(13) As String

    Friend NewFdat(20) As String
    Friend NewKdat(20) As String

    Friend KP_RptCheckBoxes As String = "YYY"

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on explicit disposal, never from the finalizer
        ' path.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
