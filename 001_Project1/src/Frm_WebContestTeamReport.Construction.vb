Imports System.ComponentModel

Partial Public Class Frm_WebContestTeamReport

    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' VB array bounds are inclusive, so this holds 21 sub-page names, indices 0 to 20.
    ''' </summary>
    Friend RsubPgs(20) As String
    Friend PilDat1(1, 1) As String 'Contest Team - pilot, WingID, Section letter
    Friend PilDat2(1, 1) As String ' score marks string s(2,3,4) that is assembled from s(5,6,7) per Run
    Friend TxStore4(1, 1) As String ' text storage for output, after sorting, array copy made
    Friend SeqPltMks(1) As String ' list of Marks for one Contestant+Pilot
    Friend PopUpNames(1, 1) As String ' Form Names for Pop-Up Data and Score Charts, ByPilot and ByMark
    Friend SeqMtx(1, 1) As String '(Ln, Pilot) arrays to rearrange pilots in sequence
    Friend PwithMarks(1) As Integer ' number of Pilots with Marks, per class
    Friend Oak(3) As Integer
    Friend TxRawMarks As New Text.StringBuilder
    Friend Sfacts As String = "<b>Note! Score Adjustment Factors have been applied</b><br><br>"

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Clean up any resources being used.
    ''' </summary>
    ''' <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(disposing As Boolean)
        ' Managed components are released only on an explicit Dispose, not from the finalizer,
        ' where they may already be gone.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Base cleanup runs on both paths.
        MyBase.Dispose(disposing)
    End Sub

End Class
