' Sets up the web contest and team report form when it loads and first appears. Load reads the
' context file, places the window and fills the report list, and closes the form if that list is
' empty; otherwise it resets panels, timers and fonts and then calls DoFlagSettings.
' DoFlagSettings turns single characters of the shared Flags string into checkbox, radio and menu
' states, repairing two out-of-range positions in place. It also builds the Rtok key prefix from
' the selected report, which the score-sheet size toggle uses to read and write its setting. Shown
' then runs the report selection handler and the optional auto-upload, checks the web store folder
' against the first line of the FTP data copy, and clears IsUpdated last.
Option Strict Off
Option Explicit On
Imports System
Imports Microsoft.VisualBasic
Imports Microsoft.VisualBasic.FileIO
Imports VB = Microsoft.VisualBasic
Imports System.Drawing.Printing

Partial Public Class Frm_WebContestTeamReport
    Inherits System.Windows.Forms.Form

    Private Sub Frm_WebReports_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Runs before any GetX read made further down, through DoFlagSettings and ScoreSheetSize.
        Module_CtfToCtx.LoadCtxFile()
        ' The position is copied into Txloc and Tyloc before LocateForm places the form from the
        ' same values.
        Txloc = Module_Variables.Xloc
        Tyloc = Module_Variables.Yloc
        Module_Functions.LocateForm(Me, Module_Variables.Xloc, 70, Module_Variables.Yloc, 35)
        ' The change-check timer is stopped here and only its interval is set below; nothing in
        ' this file starts it again.
        Timer_CheckChanges.Stop()
        IsUpdated = False
        KeepGoing = False
        Sp3 = "&nbsp;&nbsp;&nbsp;"
        Sp6 = "&nbsp;&nbsp;&nbsp;&nbsp;&nbsp;"
        BrowserOn = vbCrLf & vbCrLf & "Browser" & vbCrLf & "will display" & vbCrLf & "results"
        BrowserOff = vbCrLf & vbCrLf & "Results" & vbCrLf & "will not be" & vbCrLf & "displayed"
        DisqItalics = "<i>Disq.</i>"
        Module_Functions.GetStoredWSFpath()
        Lab_WebStoreFolder.Text = Module_Variables.WebStoreFolder
        Module_Functions.ReportsComboBuild(Combo_Reports)
        If Not (Combo_Reports.Items.Count > 0) Then
            Module_Messages.NoResultsReportsMsg()
            ' Closing here also skips DoFlagSettings, which calls
            ' Combo_Reports.SelectedItem.ToString() and would throw with no item selected.
            Me.Close()
        Else
            SetIsupdated(False)
            Pan_LockUnlockMessage.Visible = False
            Pan_JnrRky.Visible = False
            Lab_NoAutoUpload.Visible = False
            Lab_SetReport.Visible = False
            Pbx_SetReport1.Visible = False
            Pbx_SetReport2.Visible = False
            Lab_PropFPS.Visible = False
            Chk_RunContestResults.ForeColor = System.Drawing.Color.Black
            Chk_RunContestResults.Font = Module_Variables.FntSansSerif08r
            Chk_RunTeamResults.ForeColor = System.Drawing.Color.Black
            Chk_RunTeamResults.Font = Module_Variables.FntSansSerif08r
            Btn_WebOut.Enabled = True
            Timer_CheckChanges.Interval = 100
            Timer_DropList.Interval = 250
            Pan_WarmUpMessage.Visible = False
            Pan_LockUnlockMessage.Visible = False
            Pan_NoFlyOrderMsg.Visible = False
            Timer_WarmUp.Interval = 6000
            Timer_LockMsg.Interval = 6000
            Timer_NoFlyOrder.Interval = 6000
            Module_Variables.ResCalcHt = 202
            DoFlagSettings(sender, e)
        End If
    End Sub

    Private Sub DoFlagSettings(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Module_CtfToCtx.GetxFlags()
        Dim teamFlag As String

        ' Mid is 1-based and returns "" when Flags is shorter than the position, so a short Flags
        ' string falls to Case Else throughout.
        Select Case Mid(Module_Variables.Flags, 10, 1)
            Case "Y"
                Chk_ProvFinal.Checked = True
            Case Else
                Chk_ProvFinal.Checked = False
        End Select

        Select Case Mid(Module_Variables.Flags, 18, 1)
            Case "Y"
                Chk_JudgeAnalysis.Checked = True
            Case Else
                Chk_JudgeAnalysis.Checked = False
        End Select

        teamFlag = Mid(Module_Variables.Flags, 19, 1)
        ' The comparison is ordinal, so "" and lowercase letters are both out of range and reset
        ' to "A". The digit shown is the letter's place in the alphabet: "A" gives Asc 65 - 64 =
        ' 1, and "C" gives 3.
        If teamFlag < "A" Or teamFlag > "Y" Then
            teamFlag = "A"
            Mid(Module_Variables.Flags, 19, 1) = teamFlag
        End If
        Txt_TeamMemNo.Text = CStr(Asc(teamFlag) - 64)

        ' The sense is inverted here: "Y" clears the full team size box.
        Select Case Mid(Module_Variables.Flags, 20, 1)
            Case "Y"
                Chk_FullTeamSize.Checked = False
            Case Else
                Chk_FullTeamSize.Checked = True
        End Select

        Dim sortFlag As String = Mid(Module_Variables.Flags, 31, 1)
        ' Any value other than "1" or "2" is written back as "1", so numeric sort becomes the
        ' default.
        If sortFlag <> "1" AndAlso sortFlag <> "2" Then Mid(Module_Variables.Flags, 31, 1) = "1"

        Select Case Mid(Module_Variables.Flags, 31, 1)
            Case "1"
                Rad_RepSortNum.Checked = True
            Case Else
                Rad_RepSortAlph.Checked = True
        End Select

        Select Case Mid(Module_Variables.Flags, 40, 1)
            Case "Y"
                Menu_RefreshPages.Checked = True
                Menu_RefreshPages.Text = "Results pages refresh every 5 mins - click For Static"
            Case Else
                Menu_RefreshPages.Checked = False
                Menu_RefreshPages.Text = "Results pages Static - click To refresh every 5 mins"
        End Select

        ' This flag also gates the photo and penalty menus, whose own flags at 66 and 81 only set
        ' their checked state.
        Select Case Mid(Module_Variables.Flags, 49, 1)
            Case "Y"
                Menu_ScoreSheets.Checked = True
                Menu_ScoreSheets.Text = "Make Pilots web Score Sheets - click To change"
                Menu_PilotPhotos.Enabled = True
                Menu_PenaltyDetails.Enabled = True
            Case Else
                Menu_ScoreSheets.Checked = False
                Menu_ScoreSheets.Text = "No Pilots web Score Sheets - click To change"
                Menu_PilotPhotos.Enabled = False
                Menu_PenaltyDetails.Enabled = False
        End Select

        Select Case Mid(Module_Variables.Flags, 66, 1)
            Case "Y"
                Menu_PilotPhotos.Checked = True
                Menu_PilotPhotos.Text = "Show photos On Score Sheets - click to Hide"
            Case Else
                Menu_PilotPhotos.Checked = False
                Menu_PilotPhotos.Text = "Hide photos On Score Sheets - click to Show"
        End Select

        Select Case Mid(Module_Variables.Flags, 75, 1)
            ' An empty result is treated like "Y", so a Flags string shorter than 75 characters
            ' leaves browser display on.
            Case "", "Y"
                Chk_ShowHide.Text = BrowserOn
                Chk_ShowHide.Checked = True
                Chk_ShowHide.ForeColor = System.Drawing.Color.Black
            Case Else
                Chk_ShowHide.Text = BrowserOff
                Chk_ShowHide.Checked = False
                Chk_ShowHide.ForeColor = System.Drawing.Color.DarkRed
        End Select

        Select Case Mid(Module_Variables.Flags, 81, 1)
            Case "Y"
                Menu_PenaltyDetails.Checked = True
                Menu_PenaltyDetails.Text = "Show Penalty details On full size Score Sheets - click to Hide"
            Case Else
                Menu_PenaltyDetails.Checked = False
                Menu_PenaltyDetails.Text = "Hide Penalty details On full size Score Sheets - click to Show"
        End Select

        Module_Functions.SetTheHeaderStripColours(Me)
        ' Characters 4 and 5 of the selected item give the report number. For example "xxx07"
        ' gives Val("07") = 7, and Rtok becomes "report007_". A non-numeric pair gives 0, which
        ' becomes "report000_".
        Module_Variables.ReportNmbr = CInt(Val(Mid(Combo_Reports.SelectedItem.ToString(), 4, 2)))
        Rtok = "report" & CStr(Module_Variables.ReportNmbr).PadLeft(3, "0"c) & "_"
        ScoreSheetSize(sender, e)
    End Sub

    Private Sub Lab_ScoreSheetSize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pbx_ScoreSheetSize.Click, Lab_ScoreSheetSize.Click
        ' Only "Min" flips to "Nrm"; any other stored value, including none, becomes "Min". The
        ' file is saved before the label is refreshed, so the label reflects the stored value.
        Select Case CStr(Module_CtfToCtx.GetX(Rtok & "scoreshtsize"))
            Case "Min"
                Module_CtfToCtx.PutX(Rtok & "scoreshtsize", "Nrm")
            Case Else
                Module_CtfToCtx.PutX(Rtok & "scoreshtsize", "Min")
        End Select
        Module_CtfToCtx.SaveCtxFile()
        ScoreSheetSize(sender, e)
    End Sub

    Private Sub ScoreSheetSize(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Every value other than "Min" is shown as full width.
        Select Case CStr(Module_CtfToCtx.GetX(Rtok & "scoreshtsize"))
            Case "Min"
                Lab_ScoreSheetSize.ForeColor = System.Drawing.Color.DarkRed
                Lab_ScoreSheetSize.Text = "Pilots Web Score Sheets will be MINIMUM width - click to change"
            Case Else
                Lab_ScoreSheetSize.ForeColor = System.Drawing.Color.DarkBlue
                Lab_ScoreSheetSize.Text = "Pilots Web Score Sheets will be FULL width - click to change"
        End Select
    End Sub

    Private Sub Frm_WebContestTeamReports_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        If Combo_Reports.Items.Count = 0 Then Exit Sub ' Load closed the form (Mono still raises Shown)
        ' The selection handler is called directly so the first report is processed without the
        ' user picking it.
        Combo_Reports_SelectionChangeCommitted(sender, e)
        Module_Messages.Pre_2014_WebDataMsg()
        Module_CtfToCtx.GetxFlags()
        If Module_Variables.AutoWebUpload Then Output_UploadToWeb(sender, e)
        Dim ftpFolder, shownFolder As String
        Dim lineEnd As Integer
        Dim ftpPart1 As String = ""
        Dim ftpPart2 As String = ""
        Module_Subs.GetFTPdatafileCopy(ftpPart1, ftpPart2, FTP_DataFileCopy)
        ' The folder path is the text before the first CRLF. If there is no CRLF (InStr gives 0),
        ' or the text starts with one (InStr gives 1), the folder is empty and the check below is
        ' skipped.
        lineEnd = InStr(FTP_DataFileCopy, vbCrLf)
        If lineEnd > 1 Then
            ftpFolder = Trim(Strings.Left(FTP_DataFileCopy, lineEnd - 1))
        Else
            ftpFolder = ""
        End If
        ' The prompt appears only when the FTP copy names a folder that differs from the stored
        ' one. Choice "1" writes the local path into the FTP data; choice "2" adopts the FTP
        ' folder, stores it and marks the form updated. Any other answer changes nothing.
        If ftpFolder > "" And ftpFolder <> Module_Variables.WebStoreFolder Then
            shownFolder = Module_Variables.WebStoreFolder
            If shownFolder = "" Then shownFolder = "(Web Store Folder path missing or invalid)"
            Select Case CStr(Module_ftp.WebStoreFolderOption(shownFolder, ftpFolder))
                Case "1"
                    Module_ftp.PutWSFintoFTP_data()
                Case "2"
                    Module_Variables.WebStoreFolder = ftpFolder
                    Lab_WebStoreFolder.Text = Module_Variables.WebStoreFolder
                    Module_ftp.StoreNewWSFpath()
                    SetIsupdated(True)
            End Select
        End If
        DisplayFiledInfo(sender, e)
        Module_Subs.WebStoreFolderIsFalse(sender, e)
        ' The field is set directly rather than through SetIsupdated, after every startup step
        ' above has run.
        IsUpdated = False
    End Sub
End Class
