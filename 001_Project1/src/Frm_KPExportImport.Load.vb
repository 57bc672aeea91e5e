Imports System.IO

Partial Public Class Frm_KPExportImport
    Inherits System.Windows.Forms.Form

    Public WithEvents LabImpOK2Val As System.Windows.Forms.Label
    Public WithEvents LabImpOK1Val As System.Windows.Forms.Label
    Public WithEvents LabOK3Title As System.Windows.Forms.Label
    Public WithEvents LabOK2Title As System.Windows.Forms.Label
    Public WithEvents LabOK1Title As System.Windows.Forms.Label
    Public WithEvents LabExpOKnum0110 As System.Windows.Forms.Label
    Public WithEvents LabExpOaK3Title As System.Windows.Forms.Label
    Public WithEvents LabExpOaK1YN As System.Windows.Forms.Label
    Public WithEvents LabExpOaK1Title As System.Windows.Forms.Label
    Public WithEvents LabExpOaK3Val As System.Windows.Forms.Label
    Public WithEvents LabExpOaK1Val As System.Windows.Forms.Label
    Public WithEvents LabExpOaK2YN As System.Windows.Forms.Label
    Public WithEvents LabExpOaK3YN As System.Windows.Forms.Label
    Public WithEvents LabExpOaK2Val As System.Windows.Forms.Label
    Public WithEvents LabExpOaK2Title As System.Windows.Forms.Label
    Public WithEvents Lab_ImpOKinfo As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label

    ''' <summary>
    ''' Runs both on Load and on Imp_Refresh, so everything below must tolerate being repeated on an
    ''' open form. Xloc and Yloc are copied to Fst_X and Fst_Y before LocateForm repositions the
    ''' form.
    ''' </summary>
    Private Sub Frm_ExpImpKP_Load(sender As Object, e As EventArgs) Handles MyBase.Load, Me.Imp_Refresh
        Fst_X = Xloc ' save current values :-)
        Fst_Y = Yloc
        LocateForm(Me, Xloc, 170, Yloc, 155)   ' and then move as offset from the parent
        ' Without a selected sequence, the Mid call on SelectedItem below would fail, so the form
        ' closes instead.
        If Frm_KfactorsAndPenalties.ComboSeq.SelectedIndex < 0 Then
            Me.Close()
            Exit Sub
        End If
        ' Re-dimensioned on every load, which discards any lines or held data from a previous
        ' pass. Index bounds are 0 to 6, and 0 to 2 by 0 to 53.
        ReDim KP_LnImp(6)
        ReDim KP_LnExp(6)
        ReDim KpDataHold(2, 53)

        ClearTheForm(sender, e)

        ' Now look at the export and import library files in the support folder. If the installed filesystem 
        '   data and the ctx library data is same - so do nothing. For any other option then the updates must 
        '   be copied from the installation appcode format library to the supp folder.
        If My.Computer.FileSystem.FileExists(DirSupp & "/" & "impexpkp.ctd") Then
            ' Any leftover .ctd file is removed on every load.
            My.Computer.FileSystem.DeleteFile(DirSupp & "/" & "impexpkp.ctd")
        End If
        ' Test if impexpkp.ctx is there on the support folder, and if not copy it from the library folder
        If Not My.Computer.FileSystem.FileExists(DirSupp & "/" & "impexpkp.ctx") Then
            ' An existing support copy is kept. The library copy is only used when the support
            ' copy is absent, and CopyFile throws if that source is missing too.
            My.Computer.FileSystem.CopyFile(DirAppc & "/" & "impexpkp.ctx", DirSupp & "/" & "impexpkp.ctx")
        End If
        FixImpExpCtxFinalFreestyleP9Error()
        ' Stays False until the end of Load, and ShowTheFormData does nothing while it is False.
        FormShown = False


        '       ********      load in the data proper     ********
        TrgtSeq = Mid(Frm_KfactorsAndPenalties.ComboSeq.SelectedItem.ToString, 4, 2)
        If Frm_KfactorsAndPenalties.ComboPilotName.Enabled And Frm_KfactorsAndPenalties.ComboPilotName.SelectedIndex >= 0 Then
            ' The first three characters of the pilot entry. The value stays empty when the pilot
            ' combo is disabled or nothing is picked.
            TrgtPil = Mid(Frm_KfactorsAndPenalties.ComboPilotName.SelectedItem.ToString, 1, 3)
        Else : TrgtPil = ""
        End If

        '       *****************************************************

        LabImpKf0110.Text = "" : LabImpKf1120.Text = ""
        LabImpSf0110.Text = "" : LabImpSf1120.Text = ""
        LabImpPenYN.Text = "" : LabImpPenVals.Text = "" : LabImpPenTitles.Text = ""

        ' ************************************
        Rad_ImpKonly.Enabled = True : Rad_ImpKandP.Enabled = True
        Rad_DraratiaKP.Checked = True   ' in all situations
        KP_usingthisdata = ""
        ' Only cleared by the radio handler, when the stored-data combo already holds items.
        NoStoredData = True         ' presume no data 
        Btn_Export.Enabled = False
        Btn_Import.Enabled = False

        Dim str As String = ""
        Tab_ImportExportSqData.SelectedIndex = ImpExp_Set
        ' Lets the tab change be processed before the data loads.
        My.Application.DoEvents()
        Select Case ImpExp_Set
            Case 0 ' draratia K+P import style
                Rad_DraratiaKP.Checked = True
            Case Else
                Rad_YourKP.Checked = True
                Tab_ImportExportSqData_Click(sender, e) ' enable the export option
        End Select
        ' Fill in and/or change the combo box as required. As usual make sure that no 
        ' changes are possible (no pick options) when the datasets don't have the correct data in them.
        Rad_DraratiaKPorRadYourKP_CheckedChanged(sender, e)
        str = ""
        Lab_Stored.Visible = False
        Frm_KfactorsAndPenalties.Import = 0
        UpdateExportData()
        FormShown = True ' always assume that something will be shown
    End Sub

    Private Sub Rad_DraratiaKPorRadYourKP_CheckedChanged(sender As Object, e As EventArgs) Handles Rad_DraratiaKP.Click, Rad_YourKP.Click
        ' When changing sets, read in the data from the appropriate file into comboStoredData
        ' 2 choices only
        KP_usingthisdata = ""
        Select Case Rad_DraratiaKP.Checked
            Case True ' draratia K+P name for import - impexpkp.ctx
                Combo_StoredData.ForeColor = Color.DarkBlue
                Combo_StoredData.BackColor = Color.LightCyan
                ' Try reading from the file. It should be ok and have, in theory, more than 6 stored data sets
                If File.Exists(DirSupp & "/" & "impexpkp.ctx") Then
                    KP_usingthisdata = File.ReadAllText(DirSupp & "/" & "impexpkp.ctx")
                End If
            Case Else          ' your own name for import - impexp_my.ctx
                Combo_StoredData.ForeColor = Color.FromArgb(0, 64, 0)
                Combo_StoredData.BackColor = Color.Honeydew
                If File.Exists(DirSupp & "/" & "impexp_my.ctx") Then
                    KP_usingthisdata = File.ReadAllText(DirSupp & "/" & "impexp_my.ctx")
                End If
        End Select
        If Combo_StoredData.Items.Count > 0 Then NoStoredData = False
        SetUp_KPimpexpFile(sender, e, KP_usingthisdata)
    End Sub

    Private Sub Menu_CheckForUpdate_Click(sender As Object, e As EventArgs) Handles Menu_CheckForUpdate.Click, ToolStrip_CheckForUpdate.Click
        Dim itmp0, itmp1 As Integer
        itmp0 = Xloc : itmp1 = Yloc
        ' Xloc and Yloc become this form's position minus the 170 and 155 offsets, the same
        ' offsets used at Load. For example, a form at 400,300 gives 230,145. The caller's values
        ' are restored after the dialog closes.
        Xloc = Me.Location.X - 170 : Yloc = Me.Location.Y - 155
        Frm_KpImportFileUpdate.ShowDialog()
        Xloc = itmp0 : Yloc = itmp1

        ' The update dialog may have replaced the library file, so the stored sets and export data
        ' are reloaded.
        Rad_DraratiaKPorRadYourKP_CheckedChanged(sender, e)
        UpdateExportData()
    End Sub

    Private Sub ShowTheFormData(sender As Object, e As EventArgs) Handles Me.Shown
        ' Skips the warnings when Load did not reach its end.
        If Not FormShown Then Exit Sub

        ' Test if normal library appcode/ctx file is there, and if not and the year somehow is out of date
        ' then show a warning message
        Dim Kstr As String = "", yrdat As String = "", nowyr As String
        ' The year is "20" plus the last two characters of SoftVer. A version ending in "24" gives
        ' "2024".
        nowyr = "20" & Microsoft.VisualBasic.Right(SoftVer, 2)

        ' The empty-library warning applies only to the library set, not to the user's own file.
        If Rad_DraratiaKP.Checked And NoStoredData Then
            ' we will have a blank file so no point doing the data library load
            Msg_Text = "A vital file is missing ..." : Msg_Text = Msg_Text + "¦" + "The DRARATIA library file '" & DirSupp & "/" & "impexpkp.ctx' that stores your K-factor"
            Msg_Text = Msg_Text + "¦" & "and Penalty sets for Import is empty or missing from your DRARATIA Support folder." & "¦"
            Msg_Text = Msg_Text + "¦" + "A new library of stored K-factor and Penalty sets is available online from DRARATIA and can be"
            Msg_Text = Msg_Text + "¦" + "installed using the Toolbox menu " + Invts + "Check online for complete K+P library data file update" + Invts + ".¦"
            Msg_BtnTxt = "O" : Msg_BtnDlg = "Y" : Msg_Type = "C" : Call ShowMessage(Me)
        Else
            ' data loader handles any out of date situation load

                If Not YrDataOK Then
                    ' Check that the appcode library file is for the current year. Note that this may not be the case if 
                    ' this is started from a non-version-change folder as data may be for the previous year - esp. in the
                    ' first year of a two year cycle. This will inevitably cause confusion.
                    '
                    If My.Computer.FileSystem.FileExists(DirSupp & "/" & "impexpkp.ctx") Then
                        Kstr = My.Computer.FileSystem.ReadAllText(DirSupp & "/" & "impexpkp.ctx")
                        ' Characters 7 to 10 of the library file are read as its year. A shorter
                        ' file yields a shorter or empty string.
                        yrdat = Mid(Kstr, 7, 4)
                        ' When the file is absent, yrdat stays empty and the message simply omits
                        ' this line.
                        yrdat = "The K-factors library file currently available in DRARATIA is dated for use in " & yrdat & ".¦"
                    End If
                    Msg_Text = "Your K/P data-sets may be out of date ..."
                    Msg_Text += "¦It looks like your computer has no K-Factor data and Penalty sets installed for " & nowyr & ".¦" & yrdat

                    Msg_Text += "¦Fresh DRARATIA library K-factor and Penalty sets are available online from DRARATIA and can be"
                    Msg_Text += "¦installed using the Toolbox menu " + Invts + "Check online for complete K+P library data file update" + Invts + ".¦"
                    Msg_BtnTxt = "O" : Msg_BtnDlg = "Y" : Msg_Type = "C" : Call ShowMessage(Me)
                End If

        End If

    End Sub

End Class
