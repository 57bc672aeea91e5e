Imports System.ComponentModel

Partial Public Class Frm_KPExportImport
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    ''' <summary>
    ''' VB bounds are inclusive, so this holds 3 rows by 54 columns, indexed 0-2 and 0-53.
    ''' </summary>
    Friend KpDataHold(2, 53) As String
    ''' <summary>
    ''' Seven import lines, indexed 0 to 6; export matches.
    ''' </summary>
    Friend KP_LnImp(6) As String
    Friend KP_LnExp(6) As String

    Public Sub New()
        InitializeComponent()
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
