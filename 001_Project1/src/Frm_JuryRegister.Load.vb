' Code-behind for the officials and jury form: on load it positions and titles the form, fills
' each team combo box in Panel1 and restores stored jury names, officer names and flag settings.
' Stored text is read through GetX using keys built from the "officer_" prefix in ty. Flag options
' live at fixed character positions in the Flags string, which GetxFlags reads and PutxFlags
' writes back.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class Frm_JuryRegister
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
    Public WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents Lab_LongText As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Lab_CJ As System.Windows.Forms.Label
    Public WithEvents Lab_FD As System.Windows.Forms.Label
    Public WithEvents Lab_SD As System.Windows.Forms.Label
    Public WithEvents Lab_CD As System.Windows.Forms.Label
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents Lab_CJnat As System.Windows.Forms.Label
    Public WithEvents Lab_FDnat As System.Windows.Forms.Label
    Public WithEvents Lab_SDnat As System.Windows.Forms.Label
    Public WithEvents Lab_CDnat As System.Windows.Forms.Label
#End Region

    Private Sub Frm_OfficialsAndJury_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        LocateForm(Me, Xloc, 70, Yloc, 35)
        Me.Text = "   Contest Officials at " & NameEvent

        ' The bounds are upper indices, so the array is 3 by 8 (0..2 by 0..7).
        ReDim TxStore3(2, 7)  '3 footers, 7 officer names 
        LoadCtxFile()
        JustOnce = False

        RepNameDef = "Jury Members and Contest Officials"
        RepNameUsr = GetX("admin_txtofficers")
        ' An empty stored title falls back to the default heading.
        If RepNameUsr = "" Then RepNameUsr = RepNameDef

        For Each Item In Panel1.Controls
            If (Item.GetType.ToString).Contains(".ComboBox") Then
                Cmbx = Item    'If TypeOf Item Is ComboBox Then not good enough
                Cmbx.Items.Clear()
                ' Index 0 holds a blank entry so a combo can show no team.
                Cmbx.Items.Insert(0, "   ")
                For i As Integer = 1 To 40
                    ' Trim(...) > "" is a string comparison that only passes non-blank names, so a
                    ' TeamShort slot of "  " is skipped and the combo lists teams in slot order 1
                    ' to 40.
                    If Trim(TeamShort(i)) > "" Then Cmbx.Items.Add(TeamShort(i))
                Next
            End If
        Next

        Menu_TitleEdit.Text = SetOutputTitleText(Menu_TitleEdit)

        Timer_DropList.Interval = 250
        ' ty must be set before InstallJuryNames and InstallOfficerNames, because both build their
        ' GetX keys from it, e.g. "officer_" & "cdname1".
        ty = "officer_"     '<<<< type is either an officer or a jury member
        InstallJuryNames()
        DoFlagSettings()
        SetFlagVisibleOrNot()

        InstallOfficerNames()
        Set_NatFlags()

        ' Cleared last, after every field has been filled from stored values.
        IsUpdated = False
        Lab_LongText.Visible = False
    End Sub

    Private Sub DoFlagSettings()
        'Load the previous flag selection or initialise the flag setting
        Call GetxFlags()

        ' Any character other than "Y" at position 9, including a blank, counts as off and is
        ' rewritten as "N".
        If Mid(Flags, 9, 1) <> "Y" Then
            Chk_FAIflag.Checked = False
            ToolStrip_FAIflags.Text = "Officials get own flag - click for FAI"
            Menu_FAIflags.Text = "Officials get own flag - click for FAI"
            Menu_FAIflags.Checked = False
            Mid(Flags, 9, 1) = "N"
        Else
            Chk_FAIflag.Checked = True
            ToolStrip_FAIflags.Text = "Officials get FAI flag - click to turn OFF"
            Menu_FAIflags.Text = "Officials get FAI flag - click to turn OFF"
            Menu_FAIflags.Checked = True
            Mid(Flags, 9, 1) = "Y"
        End If

        ' Position 71 defaults to on: only an explicit "N" turns the highlighter off.
        If Mid(Flags, 71, 1) <> "N" Then
            Toolstrip_Highlight.Text = "Print highlighter on - click to turn off"
            Menu_Highlight.Text = "Print highlighter on - click to turn off"
            Menu_Highlight.CheckState = System.Windows.Forms.CheckState.Checked
            PrintBG = True
        Else
            Toolstrip_Highlight.Text = "Print highlighter off - click to turn on"
            Menu_Highlight.Text = "Print highlighter off - click to turn on"
            Menu_Highlight.CheckState = System.Windows.Forms.CheckState.Unchecked
            PrintBG = False
        End If

        ' Position 72 defaults to off: only an explicit "Y" shows the national flags.
        If Mid(Flags, 72, 1) = "Y" Then
            ToolStrip_Flags.Text = "National flags on - click to turn off"
            Menu_Flags.Text = "National flags on - click to turn off"
            Menu_Flags.CheckState = System.Windows.Forms.CheckState.Checked
            ShowHideNatFlags(True)
        Else
            ToolStrip_Flags.Text = "National flags off - click to turn on"
            Menu_Flags.Text = "National flags off - click to turn on"
            Menu_Flags.CheckState = System.Windows.Forms.CheckState.Unchecked
            ShowHideNatFlags(False)
        End If

        ' Saves Flags, including any position 9 value rewritten above.
        PutxFlags()
        SetTheHeaderStripColours(Me)

    End Sub

    ''' <summary>
    ''' Fills the first and last name boxes of four jury members, e.g. Txt_Jury2last from key
    ''' "officer_jury2name2".
    ''' </summary>
    Private Sub InstallJuryNames()
        Txt_Jury1first.Text = GetX(ty & "jury1name1")
        Txt_Jury1last.Text = GetX(ty & "jury1name2")
        Txt_Jury2first.Text = GetX(ty & "jury2name1")
        Txt_Jury2last.Text = GetX(ty & "jury2name2")
        Txt_Jury3first.Text = GetX(ty & "jury3name1")
        Txt_Jury3last.Text = GetX(ty & "jury3name2")
        Txt_Jury4first.Text = GetX(ty & "jury4name1")
        Txt_Jury4last.Text = GetX(ty & "jury4name2")
    End Sub

    Private Sub InstallOfficerNames()
        ' First and last names are joined with a space, so an officer with no stored names shows a
        ' single space; each of the four officers also gets a nationality label.
        Lab_CD.Text = GetX(ty & "cdname1") & " " & GetX(ty & "cdname2")
        Lab_CDnat.Text = GetX(ty & "cdnat")
        Lab_SD.Text = GetX(ty & "sdname1") & " " & GetX(ty & "sdname2")
        Lab_SDnat.Text = GetX(ty & "sdnat")
        Lab_FD.Text = GetX(ty & "fdname1") & " " & GetX(ty & "fdname2")
        Lab_FDnat.Text = GetX(ty & "fdnat")
        Lab_CJ.Text = GetX(ty & "cjname1") & " " & GetX(ty & "cjname2")
        Lab_CJnat.Text = GetX(ty & "cjnat")
    End Sub
End Class
