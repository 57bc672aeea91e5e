Partial Class Frm_UserSettings
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend PrintDirect As String = vbCrLf & "Print directly to your Default Printer" & vbCrLf & "The Windows printer dialogue is not shown"
    Friend PrintViaBox As String = vbCrLf & "Display the Windows Print Dialog Box first" & vbCrLf & "to allow print setup changes to be made"

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class
