' Sets up the mark-sheet processing form when it loads and copies a settings string onto its
' controls. The load handler places the form, hides two labels, sets the drop-list timer, shows
' the form and fills the sequence combo. It then closes the form if the shared OK flag is false.
' DoFlagSettings refreshes Flags through GetxFlags and reads single characters at fixed 1-based
' positions, each setting a control, a menu caption or the PrintBG print setting.
Imports System.Drawing.Printing
Imports System.Security.Permissions
Partial Public Class Frm_ProcMarkSheets
    Inherits System.Windows.Forms.Form

    Public WithEvents Lab_SeqStyle As Label
    Public WithEvents Label1 As Label
    Public WithEvents Label6 As Label

    Private Sub Frm_ProcMarkSheets_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LocateForm(Me, Xloc, 70, Yloc, 35)
        ShowComboGroups = False
        Lab_AllSelected.Visible = False
        Lab_PropFPS.Visible = False
        Timer_DropList.Interval = 250
        Show()
        FillSeqGrpCombo(Me, ComboSeq, "", NumSeqs, True)
        ' AnyTime_KeyDown already handles Me.KeyDown
        If OK = False Then Close()

    End Sub
    Private Sub DoFlagSettings(sender As Object, e As EventArgs)
        GetxFlags()
        ' Mid is 1-based and returns an empty string past the end of Flags, so a string shorter
        ' than 16 characters selects no sort option; a blank is treated the same as "1".
        Select Case Mid(Flags, 16, 1)
            Case "1", " "
                Opt_PsortFname.Checked = True
                ' Calling the handler directly makes it run even when the option was already
                ' checked, because assigning an unchanged Checked value raises no CheckedChanged.
                Opt_PsortFname_CheckedChanged(sender, e)
            Case "2" : Opt_PsortSname.Checked = True
                Opt_PsortSname_CheckedChanged(sender, e)
            Case "3" : Opt_PsortAcReg.Checked = True
                Opt_PsortAcReg_CheckedChanged(sender, e)
            Case "4" : Opt_PsortPnum.Checked = True
                Opt_PsortPnum_CheckedChanged(sender, e)
        End Select
        ' Only an exact "B" checks the box; any other character, or none, clears it.
        If Mid(Flags, 3, 1) = "B" Then
            Chk_BoxErrors.Checked = True
        Else
            Chk_BoxErrors.Checked = False
        End If
        If Mid(Flags, 27, 1) = "Y" Then
            ToolStrip_Photo.Text = "Pilot photos on - click to turn off"
            Menu_Photo.Text = "Pilot photos on - click to turn off"
            Menu_Photo.CheckState = CheckState.Checked
        Else
            ToolStrip_Photo.Text = "Print Pilot photos off - click to turn on"
            Menu_Photo.Text = "Pilot photos off - click to turn on"
            Menu_Photo.CheckState = CheckState.Unchecked
        End If
        If Mid(Flags, 43, 1) = "Y" Then
            Chk_PilotNumber.Checked = True
        Else
            Chk_PilotNumber.Checked = False
        End If
        If Mid(Flags, 45, 1) = "Y" Then
            Chk_FlyOrdNumber.Checked = True
        Else
            Chk_FlyOrdNumber.Checked = False
        End If
        If Mid(Flags, 71, 1) = "Y" Then
            ToolStrip_Highlight.Text = "Print highlighter on - click to turn off"
            Menu_Highlight.Text = "Print highlighter on - click to turn off"
            Menu_Highlight.CheckState = CheckState.Checked
            ' PrintBG is set in both branches, so after this runs it always matches the character
            ' at position 71.
            PrintBG = True
        Else
            ToolStrip_Highlight.Text = "Print highlighter off - click to turn on"
            Menu_Highlight.Text = "Print highlighter off - click to turn on"
            Menu_Highlight.CheckState = CheckState.Unchecked
            PrintBG = False
        End If
        If Mid(Flags, 72, 1) = "Y" Then
            ToolStrip_Flags.Text = "Team flags on - click to turn off"
            Menu_Flags.Text = "Team flags on - click to turn off"
            Menu_Flags.CheckState = CheckState.Checked
        Else
            ToolStrip_Flags.Text = "Team flags off - click to turn on"
            Menu_Flags.Text = "Team flags off - click to turn on"
            Menu_Flags.CheckState = CheckState.Unchecked
        End If
        ' Position 87 picks the header style: "N" selects number, "L" selects level, and anything
        ' else, including a missing character, selects title.
        Select Case Mid(Flags, 87, 1)
            Case "N"
                Rad_Number.Checked = True
            Case "L"
                Rad_Level.Checked = True
            Case Else
                Rad_Title.Checked = True
        End Select
        ' Header strip colours are applied last, after every flag has set its control.
        SetTheHeaderStripColours(Me)
    End Sub

End Class
