' Holds the caption strings for each sequence type and for two multi-line prompts, a Boolean flag
' that starts False, and the construction and disposal code for the sequence manager form.
Option Explicit On
Option Strict On


Imports Reg = Microsoft.Win32.Registry
Imports MsgBox = Project1.M_Common_Functions.Usr_MsgBox
Imports System.Drawing.Printing

Partial Public Class Frm_SequenceManager
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Friend T1_Known$ = "Fixed K-factors       -   Known sequence"
    Friend T1_Unknown$ = "Fixed K-factors       -   Unknown sequence"
    Friend T1_4minFree$ = "Fixed K-factors       -   4-minute Freestyle"
    Friend T2_FreeKnownP$ = "Variable K-factors   -   Free Known Power"
    Friend T2_FreeKnownG$ = "Variable K-factors   -   Free Known Glider"
    Friend T2_FreeUnkP$ = "Variable K-factors   -   Free Unknown Power"
    Friend T2_FreeUnkG$ = "Variable K-factors   -   Free Unknown Glider"
    Friend T2_FreeProg$ = "Variable K-factors   -   Free per Pilot"
    Friend T3_MixedKs$ = "Known sequence plus some Free figures"

    ''' <summary>
    ''' Each vbCrLf break splits the caption over three lines.
    ''' </summary>
    Friend SeqAdd$ = "Add new" & vbCrLf & "sequence" & vbCrLf & "into the List"
    Friend SeqPst$ = "Post this" & vbCrLf & "sequence" & vbCrLf & "back into List"

    Friend K1UpdateReqd As Boolean = False

    ''' <summary>
    ''' InitializeComponent builds the form's controls, so it must run before any of them is used.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components container can be Nothing, and managed cleanup is skipped when disposing
        ' is False.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form's disposal runs in both cases.
        MyBase.Dispose(disposing)
    End Sub

End Class
