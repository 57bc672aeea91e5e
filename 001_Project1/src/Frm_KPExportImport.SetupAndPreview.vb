' Previews K-factor and penalty data two ways: for import from a stored text file, and for export
' from the open K-Factors and Penalties form; it then passes the chosen import mode back to that
' form. SetUp_KPimpexpFile fills the stored-titles list from the title blocks in KP_usingthisdata
' and checks the file's year field. Choosing a title runs PreviewImp, which cuts that title's
' block into KPimport, spreads its fields over the import labels and picks an import radio button.
' Changing tab runs UpdateExportData and then PreviewExp, which copies Frm_KfactorsAndPenalties'
' controls into the export labels and the Exp* penalty 9 and 10 fields. Btn_Import sets that
' form's Import to 1, 2 or 3 and closes; ExtgKsAndPsMsg uses the same numbering to warn before
' overwriting and leaves the answer in OK.
Partial Public Class Frm_KPExportImport
    Inherits Form

#Region "Set up Kf & Pens import or export"
    Private Sub SetUp_KPimpexpFile(sender As Object, e As EventArgs, tfile As String)
        Dim astring As String, index1, index2 As Integer
        'Tfile contains the stored K-factors title/s
        Combo_StoredData.Items.Clear() : ClearTheForm(sender, e)
        index2 = 1
        ' Each pass takes the text after the next "<title>" up to the end of its line. For
        ' example, "<title>Abc" plus a new line at position 1 gives index1 = 1 and index2 = 11, so
        ' Mid takes 11 - 1 - 7 = 3 characters from position 8: "Abc". The next search starts at
        ' index2, past that title.
        Do
            'Set up the stored titles combo box
            index1 = InStr(index2, KP_usingthisdata, "<title>")
            If index1 > 0 Then
                index2 = InStr(index1, tfile, vbNewLine)
                astring = Mid(tfile, index1 + 7, index2 - index1 - 7)
                Combo_StoredData.Items.Add(astring)
            Else
                Exit Do
            End If
        Loop
        'check the stored file year
        Dim AllTxt As String = My.Computer.FileSystem.ReadAllText(DirSupp & "/impexpkp.ctx")
        ' If SoftVer ends in "xy", characters 7 to 10 of the stored file must read "20xy" for
        ' YrDataOK to be set.
        If Mid(AllTxt, 7, 4) = "20" & Strings.Right(SoftVer, 2) Then
            YrDataOK = True
        Else
            YrDataOK = False
        End If

        If Rad_DraratiaKP.Checked And Combo_StoredData.Items.Count = 0 Then
            ' Tnum is shared with other screens (a pilot list sort leaves 1 to 4), so it is held to
            ' the list's last index, which with the list empty is -1, no selection.
            If Tnum > Combo_StoredData.Items.Count - 1 Then Tnum = Combo_StoredData.Items.Count - 1
            Combo_StoredData.SelectedIndex = Tnum
            PreviewImp(sender, e)
            ' Both buttons are set after the preview and style refresh, so this branch leaves only
            ' Import usable even though nothing is listed.
            ImpKstyles_CheckedChanged(e, New EventArgs)
            Btn_Export.Enabled = False
            Btn_Import.Enabled = True
            NoStoredData = True
        Else
            Dim q As Integer
            q = Combo_StoredData.Items.Count
            If q > 0 Then
                ' After Items.Clear the index is -1, so setting 0 raises SelectedIndexChanged,
                ' which previews the first title and enables Import; the lines below then switch
                ' Import off again.
                Combo_StoredData.SelectedIndex = 0
            Else
                Combo_StoredData.SelectedIndex = -1
            End If
            Combo_StoredData.Refresh()
            Btn_Export.Enabled = False
            Btn_Import.Enabled = False
            NoStoredData = False
            LabImpPenYN.Text = "" : LabImpPenYN.Refresh()
        End If
    End Sub
    ''' <summary>
    ''' Every one of the three names built per k1 must exist in Pan_ImpOK; a missing one gives
    ''' Nothing, and setting its Text then fails.
    ''' </summary>
    Private Sub ClearTheForm(sender As Object, e As EventArgs)
        'Clear the import preview from the previous data
        Lab_ImpToSeq.Text = ""
        LabImpKf0110.Text = "" : LabImpSf0110.Text = ""
        LabImpKf1120.Text = "" : LabImpSf1120.Text = ""
        LabImpPenYN.Text = "" : LabImpPenVals.Text = "" : LabImpPenTitles.Text = ""
        Lab_ImpKtotal.Text = ""
        For k1 = 1 To 3
            With CType(Pan_ImpOK.Controls("LabOaK" & k1 & "YN"), Label)
                .Text = ""
            End With
            With CType(Pan_ImpOK.Controls("LabImpOK" & k1 & "Val"), Label)
                .Text = ""
            End With
            With CType(Pan_ImpOK.Controls("LabOK" & k1 & "Title"), Label)
                .Text = ""
            End With
        Next
    End Sub
    ''' <summary>
    ''' Runs on every tab change, so the export preview always reflects the K-Factors and Penalties
    ''' form as it is at that moment.
    ''' </summary>
    Private Sub Tab_ImportExportSqData_Click(sender As Object, e As EventArgs) Handles Tab_ImportExportSqData.SelectedIndexChanged
        UpdateExportData()
        PreviewExp()
        ExpKstyles_CheckedChanged(sender, e)
    End Sub
    Private Sub UpdateExportData()
        Dim header As String
        ' Only the last character of the stored k123 value counts; Val turns a non-digit into 0.
        K123 = Val(Strings.Right(GetX("seq" & TrgtSeq & "_k123"), 1))
        header = GetX("seq" & TrgtSeq & "_title")
        Dim level As String = GetX("seq" & TrgtSeq & "_level")
        Lab_ImpToSeq.Text = level & " - " & header
        Lab_ExpFromSeq.Text = level & " - " & header
    End Sub
    Private Sub Combo_StoredData_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Combo_StoredData.SelectedIndexChanged
        PreviewImp(sender, e)
        Btn_Import.Enabled = True
        Btn_Export.Enabled = False
    End Sub
#End Region

#Region "Preview imported data"
    ''' <summary>
    ''' Also called directly from SetUp_KPimpexpFile with nothing selected, in which case StartChar
    ''' stays 0 and only the overall-K labels and the radio choice are updated.
    ''' </summary>
    Private Sub PreviewImp(sender As Object, e As EventArgs)
        Dim q, q2 As Integer, KFacts, Title, Pact, KFpanel As String
        Dim FILE_NAME As String = DirSupp & "/impexpkp.ctx"
        Dim logFile As IO.FileInfo = My.Computer.FileSystem.GetFileInfo(FILE_NAME)
        ' Shows the creation time of the file, not the time the selected block was written.
        Lab_FileDate.Text = "Date of stored K+P file: " & logFile.CreationTime
        Dim c, StartChar, EndChar, ps As Integer
        q = Combo_StoredData.SelectedIndex : EndChar = 0 : c = 0 : StartChar = 0
        If Combo_StoredData.Items.Count > 0 Then
            ' The first block whose title is the selected text is used.
            StartChar = InStr(KP_usingthisdata, "<title>" & Combo_StoredData.SelectedItem.ToString & vbNewLine)
        End If
        If StartChar > 0 Then ' Data found in the file
            ' The block ends at the new line before the next title, or at the end of the data for
            ' the last block.
            EndChar = InStr(StartChar, KP_usingthisdata, vbNewLine & "<title>")
            If EndChar < 1 Then EndChar = Len(KP_usingthisdata)
            ' The +2 keeps the closing CR and LF. For example, a block starting at 1 with the next
            ' title's new line at 50 takes 51 characters, positions 1 to 51.
            KPimport = Mid(KP_usingthisdata, StartChar, EndChar - StartChar + 2)
            KFacts = GetFx("knownkfacts", KPimport)
            ' Blocks store figure K-factors under one of two keys; the second is read only when
            ' the first is empty.
            If KFacts = "" Then KFacts = GetFx("fknwnkfacts", KPimport)
            LabImpKf0110.Text = "" : LabImpKf1120.Text = "" : LabImpSf0110.Text = "" : LabImpSf1120.Text = ""
            ' StartChar is reused as the K-factor cursor and stays at 1 or more from here, which
            ' the later StartChar > 0 test relies on.
            q2 = 0 : StartChar = 1 : ps = 0 : Dim lab_kf As Label
            ' An "A" marks the 4-character layout: a 3-character value plus a 1-character panel
            ' code.
            If KFacts.Contains("A") Then ' Using the source file structure
                Do
                    KFpanel = "" : Title = Mid(KFacts, StartChar, 3) : Title = Trim(Title) : ps = ps + Val(Title)
                    Select Case StartChar
                        ' Entries start at 1, 5, ... 37, so the first ten go to the 01–10 column
                        ' and the eleventh, at 41, goes to the 11–20 column.
                        Case Is <= 40
                            KFpanel = Mid(KFacts, StartChar + 3, 1) : lab_kf = LabImpKf0110
                            lab_kf.Text += Title & vbCrLf : LabImpSf0110.Text += KFpanel & vbCrLf
                        Case Else
                            KFpanel = Mid(KFacts, StartChar + 3, 1) : lab_kf = LabImpKf1120
                            lab_kf.Text += Title & vbCrLf : LabImpSf1120.Text += KFpanel & vbCrLf
                    End Select
                    ' The loop adds a line before it tests the length, so an empty KFacts still
                    ' gives one blank line with a value of 0.
                    If Len(KFacts) <= StartChar Then Exit Do
                    StartChar += 4
                Loop
            Else ' NOT using source file structure
                Do
                    Title = Mid(KFacts, StartChar, 3) : Title = Trim(Title) : ps = ps + Val(Title)
                    Select Case StartChar
                        ' With 3-character entries the starts are 1, 4, ... 28, so the cut at 30
                        ' again puts ten entries in the first column.
                        Case Is <= 30 : lab_kf = LabImpKf0110 : lab_kf.Text += Title & vbCrLf
                        Case Else : lab_kf = LabImpKf1120 : lab_kf.Text += Title & vbCrLf
                    End Select
                    If Len(KFacts) <= StartChar Then Exit Do
                    StartChar += 3
                Loop
            End If
            Lab_ImpKtotal.Text = "Total figure K = " & ps

            'Penalties
            LabImpPenYN.Text = "" : LabImpPenVals.Text = "" : LabImpPenTitles.Text = ""
            ' Penalties 1 to 8 store a value; c sums those values so the radio choice below can
            ' tell whether any penalty data is present.
            For k1 = 1 To 8
                Pact = GetFx("pen" & k1.ToString.PadLeft(2, "0") & "value", KPimport)
                Title = GetFx("pen" & k1.ToString.PadLeft(2, "0") & "title", KPimport)
                KFacts = GetFx("pen" & k1.ToString.PadLeft(2, "0") & "active", KPimport)
                c = c + Val(Pact)
                LabImpPenVals.Text += Pact & vbCrLf : LabImpPenTitles.Text += Title & vbCrLf
                If KFacts <> "A" Then LabImpPenYN.Text += "-" & vbCrLf Else LabImpPenYN.Text += "Yes" & vbCrLf
            Next
            ' Pen9
            Pact = GetFx("pen09active", KPimport)
            Title = GetFx("pen09title", KPimport)
            KFacts = GetFx("pen09rate", KPimport)
            ImpP09min = GetFx("pen09minval", KPimport)
            ImpP09max = GetFx("pen09maxval", KPimport)
            c = c + Val(KFacts)
            LabImpPenVals.Text += KFacts & vbCrLf : LabImpPenTitles.Text += Title & vbCrLf
            If Pact <> "A" Then LabImpPenYN.Text += "-" & vbCrLf Else LabImpPenYN.Text += "Yes" & vbCrLf
            ' Pen10
            Pact = GetFx("pen10active", KPimport)
            Title = GetFx("pen10title", KPimport)
            KFacts = GetFx("pen10rate", KPimport)
            ImpP10min = GetFx("pen10minval", KPimport)
            ImpP10max = GetFx("pen10maxval", KPimport)
            c = c + Val(KFacts)
            LabImpPenVals.Text += KFacts & vbCrLf : LabImpPenTitles.Text += Title & vbCrLf
            If Pact <> "A" Then LabImpPenYN.Text += "-" & vbCrLf Else LabImpPenYN.Text += "Yes" & vbCrLf

        End If
        'Overall K's
        LabOaK1YN.Text = "" : LabOaK2YN.Text = "" : LabOaK3YN.Text = ""
        LabImpOK1Val.Text = "" : LabImpOK2Val.Text = "" : LabImpOK3Val.Text = ""
        LabOK1Title.Text = "" : LabOK2Title.Text = "" : LabOK3Title.Text = ""
        ' This runs only when a block was found, so the labels stay blank otherwise.
        If StartChar > 0 Then
        For k1 = 1 To 3
            Pact = GetFx("oak" & k1 & "value", KPimport)
            Title = GetFx("oak" & k1 & "title", KPimport)
            KFacts = GetFx("oak" & k1 & "active", KPimport)
            Select Case k1
                Case 1
                    ' The line continuation makes this one single-line If, so an inactive K1
                    ' blanks its value and title as well as marking "-".
                    If KFacts <> "A" Then LabOaK1YN.Text = "-" : LabImpOK1Val.Text = "" : LabOK1Title.Text = "" _
                    Else LabOaK1YN.Text = "Yes" : LabImpOK1Val.Text = Pact : LabOK1Title.Text = Title
                Case 2
                    ' Inactive K2 and K3 only set "-"; their value and title labels were already
                    ' blanked above.
                    If KFacts <> "A" Then LabOaK2YN.Text = "-" Else LabOaK2YN.Text = "Yes" : LabImpOK2Val.Text = Pact : LabOK2Title.Text = Title
                Case Else
                    If KFacts <> "A" Then LabOaK3YN.Text = "-" Else LabOaK3YN.Text = "Yes" : LabImpOK3Val.Text = Pact : LabOK3Title.Text = Title
            End Select
        Next
        End If
        ' A nonzero figure-K total always selects K and P. Otherwise the penalty sum decides: for
        ' example, ps = 0 and c = 5 selects P only. With no block found both are 0, giving K only.
        If ps > 0 Then
            Rad_ImpKandP.Checked = True
        Else
            If c = 0 Then
                Rad_ImpKonly.Checked = True
            Else
                Rad_ImpPonly.Checked = True
            End If
        End If
    End Sub
    Private Sub PreviewExp()
        Dim CB As CheckBox, PKeys, Pvals, KFacts, Pen, Pact As String, ps As Integer = 0
        Dim Seen As Boolean = True
        LabExpKf0110.Text = "" : LabExpSf0110.Text = "" : LabExpKf1120.Text = "" : LabExpSf1120.Text = ""
        LabExpPenVals.Text = "" : LabExpPenTitles.Text = "" : LabExpPenYN.Text = ""
        LabExpKtotal.Text = "Total figure K ="

        Select Case SeqType
            ' The column heading follows the sequence type; only SeqFr labels the second column as
            ' SF's.
            Case SeqKn, SeqUn, Seq4m : Lab_ExpKtitle.Text = "K-factors"
            Case SeqFr : Lab_ExpKtitle.Text = "K-factors + SF's"
            Case Else : Lab_ExpKtitle.Text = "K-factors and Codes"
        End Select

        For k1 = 1 To 10
            ' ps adds Val of each box, so blank or non-numeric boxes count 0 and show as "-".
            KFacts = Frm_KfactorsAndPenalties.Kf_Panel.Controls("Txt_Kf" & Format(k1, "00")).Text : ps = ps + Val(KFacts)
            If KFacts = "" Then KFacts = "-"
            LabExpKf0110.Text += KFacts & vbCrLf
            Pact = Frm_KfactorsAndPenalties.Kf_Panel.Controls("Lab_FP" & Format(k1, "00")).Text
            ' The panel label becomes "L", "F", or its last two characters trimmed, which matches
            ' the single-letter code used in the stored 4-character layout.
            If Pact = "Link figure" Then Pact = "L" Else If Pact = "Free figure" Then Pact = "F" Else Pact = Trim(Strings.Right(Pact, 2))

            LabExpSf0110.Text += Pact & vbCrLf
        Next
        For k1 = 11 To 20
            KFacts = Frm_KfactorsAndPenalties.Kf_Panel.Controls("Txt_Kf" & Format(k1, "00")).Text : ps = ps + Val(KFacts)
            If KFacts = "" Then KFacts = "-"
            LabExpKf1120.Text += KFacts & vbCrLf
            Pact = Frm_KfactorsAndPenalties.Kf_Panel.Controls("Lab_FP" & Format(k1, "00")).Text
            If Pact = "Link figure" Then Pact = "L" Else If Pact = "Free figure" Then Pact = "F" Else Pact = Trim(Strings.Right(Pact, 2))

            LabExpSf1120.Text += Pact & vbCrLf
        Next
        LabExpKtotal.Text = "Total figure K = " & ps

        'Penalties
        For k1 = 1 To 10
            CB = CType(Frm_KfactorsAndPenalties.Pan_Pens.Controls("Chk_Pn" & Format(k1, "00")), CheckBox)
            ' Unchecked penalties still add an empty line to each column, so each row stays
            ' aligned with its penalty number.
            If CB.Checked = True Then
                Pvals = Frm_KfactorsAndPenalties.Pan_Pens.Controls("Txt_Va" & Format(k1, "00")).Text
                PKeys = Frm_KfactorsAndPenalties.Pan_Pens.Controls("Txt_Pn" & Format(k1, "00")).Text
                LabExpPenYN.Text += "Yes" & vbCrLf
                LabExpPenVals.Text += Pvals & vbCrLf
                LabExpPenTitles.Text += PKeys & vbCrLf
            Else
                LabExpPenYN.Text += "-" & vbCrLf
                LabExpPenVals.Text += vbCrLf
                LabExpPenTitles.Text += vbCrLf
            End If
        Next
        CB = CType(Frm_KfactorsAndPenalties.Pan_Pens.Controls("Chk_Pn09"), CheckBox)
        'Pen 9 export data
        If CB.Checked = True Then Exp09Act = "A" Else Exp09Act = "N"
        Pvals = Frm_KfactorsAndPenalties.Pan_Pens.Controls("Txt_Va15").Text
        Pen = Frm_KfactorsAndPenalties.Pan_Pens.Controls("Txt_Va09").Text
        ' Penalty 9's min and max each join two boxes into one number, with the first weighted by
        ' 60. For example, "2" and "30" give 150.
        ExpP09min = (Val(Pvals) * 60) + Val(Pen)
        Pvals = Frm_KfactorsAndPenalties.Pan_Pens.Controls("Txt_Va16").Text
        Pen = Frm_KfactorsAndPenalties.Pan_Pens.Controls("Txt_Va10").Text
        ExpP09max = (Val(Pvals) * 60) + Val(Pen)
        ExpP09rate = Frm_KfactorsAndPenalties.Pan_Pens.Controls("Txt_Va11").Text
        ' With no rate, min and max are cleared too, so an empty penalty 9 exports with no limits.
        If ExpP09rate = "" Then ExpP09max = "" : ExpP09min = ""
        'Pen 10 export data
        CB = CType(Frm_KfactorsAndPenalties.Pan_Pens.Controls("Chk_Pn10"), CheckBox)
        If CB.Checked = True Then Exp10Act = "A" Else Exp10Act = "N"
        ' Penalty 10 takes its min and max straight from single boxes, with no ×60 combining.
        ExpP10min = Frm_KfactorsAndPenalties.Pan_Pens.Controls("Txt_Va12").Text
        ExpP10max = Frm_KfactorsAndPenalties.Pan_Pens.Controls("Txt_Va13").Text
        ExpP10rate = Frm_KfactorsAndPenalties.Pan_Pens.Controls("Txt_Va14").Text
        If ExpP10rate = "" Then ExpP10max = "" : ExpP10min = ""

        NoExportData = False
        LabExpOaK1YN.Text = "" : LabExpOaK2YN.Text = "" : LabExpOaK3YN.Text = ""
        LabExpOaK1Val.Text = "" : LabExpOaK2Val.Text = "" : LabExpOaK3Val.Text = ""
        LabExpOaK1Title.Text = "" : LabExpOaK2Title.Text = "" : LabExpOaK3Title.Text = ""
        For k1 = 1 To 3
            CB = CType(Frm_KfactorsAndPenalties.Pan_Ko.Controls("Chk_OK" & k1), CheckBox)
            Select Case k1
                Case 1
                    ' Seen is always True, so the test only checks whether the box is unchecked;
                    ' only checked overall K's copy their value and title.
                    If CB.Checked <> Seen Then LabExpOaK1YN.Text = "-" _
                    Else LabExpOaK1YN.Text = "Yes" : LabExpOaK1Val.Text = Frm_KfactorsAndPenalties.Pan_Ko.Controls("Txt_OK0" & k1).Text : LabExpOaK1Title.Text = Frm_KfactorsAndPenalties.Pan_Ko.Controls("Txt_Ot0" & k1).Text
                Case 2
                    If CB.Checked <> Seen Then LabExpOaK2YN.Text = "-" Else LabExpOaK2YN.Text = "Yes" : LabExpOaK2Val.Text = Frm_KfactorsAndPenalties.Pan_Ko.Controls("Txt_OK0" & k1).Text : LabExpOaK2Title.Text = Frm_KfactorsAndPenalties.Pan_Ko.Controls("Txt_Ot0" & k1).Text
                Case Else
                    If CB.Checked <> Seen Then LabExpOaK3YN.Text = "-" Else LabExpOaK3YN.Text = "Yes" : LabExpOaK3Val.Text = Frm_KfactorsAndPenalties.Pan_Ko.Controls("Txt_OK0" & k1).Text : LabExpOaK3Title.Text = Frm_KfactorsAndPenalties.Pan_Ko.Controls("Txt_Ot0" & k1).Text
            End Select
        Next

    End Sub
    Private Sub Frm_KPExportImport_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' The notice appears only when no export record was found and ImpExp_Set is 1. Both flags
        ' are then reset, so a later check of them will not show it again.
        If NoExportData And ImpExp_Set = 1 Then
            Txt_ExpName.Text = "" : Txt_ExpName.Refresh()
            Msg_Text = "No data record found ..."
            Msg_Text += "¦This pilot doesn't have a stored sequence data record"
            Msg_Text += "¦so at this stage all the fields will be blank."
            Msg_Text += "¦" : Msg_BtnTxt = "O" : Msg_BtnDlg = "Y" : Msg_Type = "I"
            ShowMessage(Me)
            NoStoredData = False : NoExportData = False
        End If
    End Sub
#End Region

    Private Sub Btn_Import_Click(sender As Object, e As EventArgs) Handles Btn_Import.Click
        ' The numbering is 1 = K and P, 2 = K only, 3 = penalties only. The form leaves the import
        ' itself to Frm_KfactorsAndPenalties, which reads Import after this form closes.
        If Rad_ImpKandP.Checked Then
            Frm_KfactorsAndPenalties.Import = 1
        ElseIf Rad_ImpKonly.Checked Then
            Frm_KfactorsAndPenalties.Import = 2
        Else
            Frm_KfactorsAndPenalties.Import = 3
        End If
        Me.Close()
    End Sub
#Region "Penalty load and save subs"
    ''' <summary>
    ''' RadSet uses the Import numbering. Each line is listed only when its flag shows existing data
    ''' of that kind: 1 checks all three flags, 2 checks figure K only, and any other value checks
    ''' overall K and penalties.
    ''' </summary>
    Private Sub ExtgKsAndPsMsg(RadSet As Integer)
        ' OK starts False, so closing the message any way other than "Y" leaves the caller with no
        ' consent.
        OK = False
        Dim MsgData As String = "¦Caution!  You are about to over-write some existing data in the¦" & "sequence that is currently open in the K-Factors and Penalties form:¦¦"
        Select Case RadSet
            Case 1
                If FigK = True Then MsgData += "     ●  Figure K-factors¦"
                If OallK = True Then MsgData += "     ●  Overall K-factors¦"
                If Pens = True Then MsgData += "     ●  Penalties¦"
            Case 2
                If FigK = True Then MsgData += "     ●  Figure K-factors¦"
            Case Else
                If OallK = True Then MsgData += "     ●  Overall K-factors¦"
                If Pens = True Then MsgData += "     ●  Penalties¦"
        End Select
        MsgData += "¦Do you still want to continue ?"

        Msg_Text = "Data will be changed ...¦" & MsgData : Msg_BtnTxt = "Yes¦No" : Msg_BtnDlg = "YN" : Msg_Type = "E"
        If ShowMessage(Me) = "Y" Then OK = True
    End Sub
#End Region

End Class
