' Sets up the results-report designer form when it loads and keeps its settings in the shared
' Flags string. The Load handler resets state, fills the J/R and M/F label arrays and builds the
' sequence table. If that build sets ExitNow, the form closes; otherwise it builds and sorts the
' report combo, applies the Flags settings, lays out the controls, shows the current report and
' attaches the closing and key handlers. DoFlagSettings cleans up the Flags positions it reads and
' writes them back. MeShown stays False until the Shown event fires.
Option Explicit On
Imports VB = Microsoft.VisualBasic

Partial Friend Class Frm_ResultsReportsCreate
    Inherits System.Windows.Forms.Form

    Public Sub Frm_CreateResultsSheet_Load(ByVal Sender As System.Object, _
             ByVal e As System.EventArgs) Handles MyBase.Load

        LocateForm(Me, Xloc, 70, Yloc, 35)
        LoadCtxFile()

        IsUpdated = False
        NoComboUpdate = False
        MeShown = False

        JRtxt(0) = "All pilots, J/R col"
        JRtxt(1) = "All pilots, no J/R col"
        JRtxt(2) = "Jnr pilots only, J/R col"
        JRtxt(3) = "Rky pilots only, J/R col"
        JRtxt(4) = "Jnr+Rky pilots, J/R col"
        JRtxt(5) = "All pilots, add J/R col"
        JRtxt(6) = "All pilots, no J/R col"

        MFtxt(0) = "Male + Female pilots, true ranks"
        MFtxt(1) = "Male pilots only, with true ranks"
        MFtxt(2) = "Male pilots only, M-only ranking"
        MFtxt(3) = "Female pilots only, with true ranks"
        MFtxt(4) = "Female pilots only, F-only ranking"

        Me.Text = ("   Results Reports designer for " & NameEvent)

        ' Context files with a year value below 14 get the 0.0-majority caption; all others get
        ' the Hard zero caption.
        If ContFileYear < 14 Then ScRawMkIAC = "Raw marks with majority 0.0's, no HZ" Else ScRawMkIAC = "Raw marks with majority Hard zero test"

        RepNameDef = "Stored Results Reports"
        RepNameUsr = GetX("admin_txtresultsreps")
        ' An empty admin setting falls back to the default report-store name.
        If RepNameUsr = "" Then RepNameUsr = RepNameDef

        Menu_TitleEdit.Text = SetOutputTitleText(Menu_TitleEdit)

        SortAscend = True : UpOrDn = " ↑" : LastColSorted = 1
        ' ExitNow is cleared first, so only BuildSequenceTable can ask for the form to close.
        ExitNow = False

        BuildSequenceTable(Sender, e)

        If ExitNow Then
            Me.Close()
        Else
            ReportsComboBuild(Combo_Reports)
            Rad_RepSortNum.Enabled = False : Rad_RepSortAlph.Enabled = False
            DoFlagSettings()
            ' set up a standard start-up (Sorted numerically, or as specified in Flags)
            ReportsComboSort(Combo_Reports, Rad_RepSortNum)
            NoComboUpdate = False : GSB = "YYY" : SetIsupdated(False)
            InitialiseChecks(Sender, e)
            Btn_AddNew.Enabled = True
            ' The character at Flags position 88 maps to a column index, so "A" gives 0 and "C"
            ' gives 67-65=2.
            SortBy = Asc(Mid(Flags, 88, 1)) - 65                        ' retrieve the latest selected sort column
            ' Anything outside 0 to 6 resets to column 0, stores "A" and saves the flags.
            If SortBy < 0 Or SortBy > 6 Then SortBy = 0 : Mid(Flags, 88, 1) = "A" : PutxFlags()

            Chk_InclSeq.Enabled = False   ' no need to have this inclse pilots checkbox available until after at least one sequence has been made

            Slist = False : Olist = False
            ComboUpdate1stTime = True
            SortSequences()
            SetEditAndDeleteBtns()
            If Rad_RankPC.Checked Then Chk_AllSeqK.Enabled = True Else Chk_AllSeqK.Enabled = False
            Pan_MFsettings.Visible = False : Pan_BestXseqs.Visible = False : Pan_JnrRkySettings.Visible = False
            Chk_BestX.Text = "Best X sequences (not set)" : Chk_BestX.BackColor = Color.FromArgb(192, 255, 255)
            Timer_DropList.Interval = 250          ' used to give a clear view of contents in a newly dropped list
            ' The height comes from a stored value with 563 as the default, which gives a list
            ' height of 258 and a footer at y=489.
            Me.Height = GetFormHeight(Me.Name, 563) : LstV_Seq.Height = Me.Height - 305 : Pan_Footer.Location = New Point(6, Me.Height - 74)

            ' Calling the handler directly fills the controls for the report already selected in
            ' the combo.
            Combo_Reports_SelectionChangeCommitted(Sender, e)

            AddHandler FormClosing, AddressOf FormIsClosing

            AddHandler Me.KeyDown, AddressOf AnyTime_KeyDown
        End If

    End Sub

    Private Sub DoFlagSettings()
        GetxFlags()

        If Mid(Flags, 10, 1) = "Y" Then
            Chk_ProvFinal.Checked = True
        Else
            ' Any value other than "Y" is stored back as "N".
            Chk_ProvFinal.Checked = False : Mid(Flags, 10, 1) = "N"
        End If

        ' Position 31 is forced to "1" (numeric order) or "2" (alphabetical order).
        If Mid(Flags, 31, 1) <> "1" And Mid(Flags, 31, 1) <> "2" Then Mid(Flags, 31, 1) = "1"

        Try
            If InStr(DraratiaCtx, "<report") > 0 Then
                ' The sort radios were disabled during Load and are enabled only when the context
                ' text holds at least one report.
                Rad_RepSortNum.Enabled = True : Rad_RepSortAlph.Enabled = True
                If Mid(Flags, 31, 1) = "1" Then Rad_RepSortNum.Checked = True Else Rad_RepSortAlph.Checked = True
            End If
        Catch ex As Exception
        End Try
        ' Saves the cleaned flag values.
        PutxFlags()
        SetTheHeaderStripColours(Me)

    End Sub

    Private Sub AmShowingNow() Handles Me.Shown
        MeShown = True
    End Sub

End Class
