' Holds the pilot register form's shared state: fixed-size pilot name and detail arrays, two
' multi-line button captions, a Level-2 note, an extra panel with two labels and the screen
' working area.
Imports System.ComponentModel
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.Exception

Partial Public Class Frm_PilotRegister
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Friend RevPilots(,) As String = New String(1, 0) {}
    Friend PilDetA(15) As String
    Friend PilDetB(15) As String
    ''' <summary>
    ''' Upper bound 200 gives 201 slots.
    ''' </summary>
    Friend Pname1(200) As String
    Friend Pname2(200) As String
    Friend PostBack As String = "Replace this" & vbNewLine & "Pilot in Register"
    Friend AddNew As String = "Add this Pilot" & vbNewLine & "into the Register"
    Friend FormBCcodes(1) As Integer
    Friend Lev2Note As String = "Note that Level-2 is shown above but may not be displayed in the Registration form." &
        "¦If necessary use the Display menu to reveal the Level-2 column."

    Friend Panel_AddFields As New Panel
    Friend Lab_AddFields1 As New Label
    Friend Lab_AddFields2 As New Label

    ''' <summary>
    ''' Read once when the form is created, so later screen changes are not picked up.
    ''' </summary>
    Friend LCD As Rectangle = Screen.PrimaryScreen.WorkingArea

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on explicit disposal, not during finalization.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
