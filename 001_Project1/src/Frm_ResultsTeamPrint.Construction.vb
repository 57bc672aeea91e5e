' Builds the form through designer initialization, keeps a two-dimensional string matrix that
' starts with a single empty slot, and releases designer components on disposal.
Option Explicit On
Imports Microsoft.VisualBasic
Imports System.Drawing.Printing

Partial Public Class Frm_ResultsTeamPrint
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Friend PrtMtx(,) As String = New String(0, 0) {}

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Skipped on finalizer calls, and when no components container exists.
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

End Class
