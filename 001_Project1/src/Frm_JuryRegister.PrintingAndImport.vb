' Prints and previews a one-page listing of contest officers and jury members, and imports their
' names and nations from a separate dialog. The print and preview handlers set the title and
' portrait layout, then either print through PrintTheJob or show the preview form. The PrintPage
' handler draws the header, four officer rows and up to four jury rows through PrintOfficers, adds
' the footer, and repeats the page once per requested copy. Yadd is the running vertical offset
' that PrintPage and PrintOfficers share. OK is cleared or set before each dialog and tested after
' it to decide whether to go on.
Partial Friend Class Frm_JuryRegister
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Nation pickers for jury members 1 to 4. The import handler selects their entries with
    ''' FindString on the imported nation text.
    ''' </summary>
    Public WithEvents Combo_J4nat As ComboBox
    Public WithEvents Combo_J3nat As ComboBox
    Public WithEvents Combo_J2nat As ComboBox
    ''' <summary>
    ''' Jury name boxes. Printing joins first and last name with a space, and prints a row only when
    ''' the trimmed result is not empty.
    ''' </summary>
    Public WithEvents Txt_Jury1last As TextBox
    Public WithEvents Txt_Jury1first As TextBox
    Public WithEvents Combo_J1nat As ComboBox
    Public WithEvents Txt_Jury2last As TextBox
    Public WithEvents Txt_Jury2first As TextBox
    Public WithEvents Txt_Jury3last As TextBox
    Public WithEvents Txt_Jury3first As TextBox
    Public WithEvents Txt_Jury4last As TextBox
    Public WithEvents Txt_Jury4first As TextBox

    ''' <summary>
    ''' The toolbar button and the menu item both route here, so toggling the highlight from either
    ''' place runs the same two steps.
    ''' </summary>
    Private Sub Toolstrip_Highlight_Click(
                  sender As Object,
                  e As EventArgs) _
              Handles Toolstrip_Highlight.Click, Menu_Highlight.Click '!  Toolstrip
        Highlighter_Setting()
        DoFlagSettings()
    End Sub

    Private Sub Menu_Flags_CheckStateChanged(
                  sender As Object,
                  e As EventArgs)
    End Sub

    Private Sub Menu_Flags_Click(
                  sender As Object,
                  e As EventArgs) _
              Handles ToolStrip_Flags.Click, Menu_Flags.Click '!  Toolstrip
        NatFlag_OnOrOff()
        DoFlagSettings()
    End Sub


    '   Print the Contest Officers listing
    '   =========================================
    Private Sub PrintDocument1_Print(
                  sender As Object,
                  e As Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        ' Yadd and Xadd are reset on every page call, because each copy is drawn as a fresh page
        ' from the top margin PmrgT.
        If Ptf Then Page_Logo(sender, e)     ' When True, print the logo on this page
        Xadd = 0
        Yadd = 0

        ' Header block: labels go in the column at PmrgL and their values 120 units to the right
        ' on the same line.
        e.Graphics.DrawString(RepNameUsr, FntArial_14B, Brushes.Black,
                                        PmrgL, PmrgT)
        Yadd += 26
        e.Graphics.DrawString(NameEvent + ", " + NameAirfield,
                 FntArial_12R, Brushes.Black, PmrgL, PmrgT + Yadd)
        Yadd += 25
        e.Graphics.DrawString("Organising Club:", FntArial_08R, Brushes.Black, PmrgL, PmrgT + Yadd)
        e.Graphics.DrawString(NameClub, FntArial_08R, Brushes.Black, PmrgL + 120, PmrgT + Yadd)

        Yadd += 14
        e.Graphics.DrawString("Contest date:", FntArial_08R, Brushes.Black, PmrgL, PmrgT + Yadd)
        e.Graphics.DrawString(NameDateRange, FntArial_08R, Brushes.Black, PmrgL + 120, PmrgT + Yadd)

        Yadd += 42
        e.Graphics.DrawString("Contest Officers:", FntArial_09B, Brushes.Black, PmrgL, PmrgT + Yadd)

        Yadd += 20
        ' Cleared before the first officer row, so every copy starts the row backgrounds drawn by
        ' PrintOfficers from the same state.
        PrintBGthisline = False

        Dim txVal As String 'holder
        Dim txTLA As String 'nation code
        Dim txNat As String 'nation

        ' Each officer row takes its name from a field and its three-letter code from the stored
        ' setting ty & "cdnat" and similar keys. When character 9 of Flags is "Y", the nation text
        ' becomes "FAI Official"; otherwise TeamSh2Long expands the code.
        txVal = NameCD
        txTLA = GetX(ty & "cdnat")
        If Mid(Flags, 9, 1) = "Y" Then
            txNat = "FAI Official"
        Else
            txNat = txTLA
            txNat = TeamSh2Long(txNat)
        End If
        PrintOfficers(e, "Contest Director:", txVal, txTLA, txNat)        ' Contest Director

        txVal = NameSD
        txTLA = GetX(ty & "sdnat")
        If Mid(Flags, 9, 1) = "Y" Then
            txNat = "FAI Official"
        Else
            txNat = txTLA
            txNat = TeamSh2Long(txNat)
        End If
        PrintOfficers(e, "Scoring Director:", txVal, txTLA, txNat)        ' Scoring Director

        txVal = NameFD
        txTLA = GetX(ty & "fdnat")
        If Mid(Flags, 9, 1) = "Y" Then
            txNat = "FAI Official"
        Else
            txNat = txTLA
            txNat = TeamSh2Long(txNat)
        End If
        PrintOfficers(e, "Flight Director:", txVal, txTLA, txNat)        'flight Director(s)

        txVal = NameCJ
        txTLA = GetX(ty & "cjnat")
        If Mid(Flags, 9, 1) = "Y" Then
            txNat = "FAI Official"
        Else
            txNat = txTLA
            txNat = TeamSh2Long(txNat)
        End If
        PrintOfficers(e, "Contest Chief Judge:", txVal, txTLA, txNat)        ' Chief Judge

        Yadd += 25
        e.Graphics.DrawString("Jury Members:", FntArial_09B, Brushes.Black, PmrgL, PmrgT + Yadd)

        Yadd += 20
        ' Because of the joining space, txVal is never empty. With both boxes blank it is " ",
        ' which trims to "" and skips the row.
        txVal = Txt_Jury1first.Text + " " + Txt_Jury1last.Text
        If Trim(txVal) > "" Then
            txTLA = GetX(ty & "jury1nat")
            If Mid(Flags, 9, 1) = "Y" Then
                txNat = "FAI Official"
            Else
                txNat = txTLA
                txNat = TeamSh2Long(txNat)
            End If
            PrintOfficers(e, "Jury #1:", txVal, txTLA, txNat)        ' Jury Member #1
        End If

        txVal = Txt_Jury2first.Text + " " + Txt_Jury2last.Text
        If Trim(txVal) > "" Then
            txTLA = GetX(ty & "jury2nat")
            If Mid(Flags, 9, 1) = "Y" Then
                txNat = "FAI Official"
            Else
                txNat = txTLA
                txNat = TeamSh2Long(txNat)
            End If
            PrintOfficers(e, "Jury #2:", txVal, txTLA, txNat)        ' Jury Member #2
        End If

        txVal = Txt_Jury3first.Text + " " + Txt_Jury3last.Text
        If Trim(txVal) > "" Then
            txTLA = GetX(ty & "jury3nat")
            If Mid(Flags, 9, 1) = "Y" Then
                txNat = "FAI Official"
            Else
                txNat = txTLA
                txNat = TeamSh2Long(txNat)
            End If
            PrintOfficers(e, "Jury #3:", txVal, txTLA, txNat)        ' Jury Member #3
        End If

        txVal = Txt_Jury4first.Text + " " + Txt_Jury4last.Text
        If Trim(txVal) > "" Then
            txTLA = GetX(ty & "jury4nat")
            If Mid(Flags, 9, 1) = "Y" Then
                txNat = "FAI Official"
            Else
                txNat = txTLA
                txNat = TeamSh2Long(txNat)
            End If
            PrintOfficers(e, "Jury #4:", txVal, txTLA, txNat)        '     Jury Member #4
        End If

        ' Footer options are set just before FooterBuild and FooterPrint, which draw below the
        ' rows already placed.
        Yadd += 28
        FooterType = 1
        FooterOfst = 0
        CalcType = ""

        FooterBuild("")
        FooterPrint(sender, e)

        ' Counts one finished copy per page call. While the count stays at or below PrintCopies,
        ' HasMorePages asks for the same page again. For example, with PrintCopies 2, a count of 2
        ' draws another copy and a count of 3 ends the job.
        PrintCopy += 1
        If PrintCopy <= PrintCopies Then            '    More copies ?
            PageCount = 1
            e.HasMorePages = True
        Else
            e.HasMorePages = False
        End If
    End Sub
    ''' <summary>
    ''' Draws one 16-unit-high row at the current Yadd: background strip, italic title, name, an
    ''' optional 16x16 flag, then the nation text. It then moves Yadd down 18.
    ''' </summary>
    Private Sub PrintOfficers(
                  e As Printing.PrintPageEventArgs,
                  Title As String,
                  Name As String,
                  TLA As String,
                  Nation As String
                  )

        ' Array.IndexOf gives -1 when the code is absent. Only indexes above 0 count as a match,
        ' so -1 and the first table entry both leave ZNat and Zflag empty and stop the flag from
        ' being drawn.
        Dim xFno As Integer = Array.IndexOf(Flag_TLA, TLA)  '  get TLA
        Dim ZNat As String = ""
        Dim Zflag As String = ""
        ' The "FAI Official" case sets the FAI name and flag code. Drawing the image still needs
        ' xFno above 0, so the TLA must also appear in Flag_TLA.
        If Nation = "FAI Official" Then
            ZNat = "FAI Official"
            Zflag = "FAI"
        Else
            If xFno > 0 Then
                ZNat = Flag_Name(xFno)
                Zflag = Flag_TLA(xFno)
            End If
        End If

        Dim Img As Image

        ' Flags are loaded from files only when character 72 of Flags is "Y". The path joins name
        ' and code, so Flag_Name "Name" with code "ABC" gives flags/NameABC16.png. Image.FromFile
        ' throws if that file is missing.
        If xFno > 0 And (Mid(Flags, 72, 1) = "Y") Then
            Img = Image.FromFile(DirAppc + "/flags/" & ZNat & Zflag & "16.png")
        Else
            Img = Nothing
        End If

        ' With no name, the nation text is blanked, so a nation is never printed alone.
        If Name = "" Then
            Nation = ""
        End If

        ' Column layout: strip from PmrgL+12, 475 wide; title at +15, name at +170, flag at +360,
        ' nation at +379.
        BackgroundStrips(e, PmrgL + 12, PmrgT + Yadd, 475, 16)
        e.Graphics.DrawString(Title, FntArial_08I, Brushes.Black, PmrgL + 15, PmrgT + Yadd)
        e.Graphics.DrawString(Name, FntArial_09R, Brushes.Black, PmrgL + 170, PmrgT + Yadd)
        If xFno > 0 And (Mid(Flags, 72, 1) = "Y") Then
            Dim Dest As New Rectangle(PmrgL + 360, PmrgT + Yadd, 16, 16)
            e.Graphics.DrawImage(Img, Dest)
            ' The image is disposed right after drawing so the flag file is not held open between
            ' rows.
            Img.Dispose()
        End If
        e.Graphics.DrawString(Nation, FntArial_09R, Brushes.Black, PmrgL + 379, PmrgT + Yadd)
        Yadd += 18

    End Sub
    ''' <summary>
    ''' The Yadd parameter is ByRef and shadows the class field, so the caller's variable moves down
    ''' 20 only when str1 is not empty.
    ''' </summary>
    Private Sub PrintOtherStaff(
                  e As Printing.PrintPageEventArgs,
                  str1 As String,
                  ByRef Yadd As Integer
                  )

        If str1 > "" Then
            BackgroundStrips(e, PmrgL + 12, PmrgT + Yadd, 250, 16)
            e.Graphics.DrawString(str1, FntArial_09R, Brushes.Black, PmrgL + 15, PmrgT + Yadd)
            Yadd += 20
        End If
    End Sub

    '   Print the report
    '   =================
    Private Sub Output_Print_Click(
                  sender As Object,
                  e As EventArgs) _
              Handles ToolStrip_Print.Click,
                      ToolStrip_PrintDialog.Click,
                      OutputPrint.Click,
                      OutputList_PrintDialog.Click,
                      Menu_Print.Click,
                      Menu_PrintDialog.Click                   '!    Dropdown or App Toolstrip ?
        ' A title review that leaves OK False cancels the print before any printer setup.
        ReviewReportTitle("admin_txtofficers")
        SetOutputTitleText(Menu_TitleEdit)
        If Not OK Then Exit Sub

        SetPortrait(PrintDocument1)
        ' OK is forced True, so the later test reflects only what PrintDialogShow leaves in it. On
        ' the default-printer path it stays True.
        OK = True
        ' ToolStripItem.ToString returns the item's Text, so the dialog path is chosen when that
        ' text contains the lower-case word "dialog".
        If sender.ToString.Contains("dialog") Then
            PrintDialogShow(SkipDialog, PrintDocument1, PrintDialog1)
        Else
            ' The default printer is read again on each print, so a change made while the program
            ' runs is picked up.
            Pset.PrinterSettings.PrinterName = GetDefaultPrinter() '  Allow for modified default printer
        End If
        Try
            ' Character 4 of Flags is passed to PrintTheJob. Any exception from the print system
            ' is reported as a general error box.
            If OK Then PrintTheJob(SkipDialog, PrintDocument1, PrintDialog1, Mid(Flags, 4, 1), False)
        Catch ex As Exception
            Msg_Text = "Output problem ..."
            Msg_Text = Msg_Text & "¦Unknown fault with Print system."
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "E"
            ShowMessage(Me)
        End Try

    End Sub

    '   Preview the report
    '   ===================
    Private Sub Output_Preview_Click(
                  sender As Object,
                  e As EventArgs) _
              Handles ToolStrip_Preview.Click,
                      OutputPreview.Click,
                      Menu_Preview.Click                       '    Dropdown or App Toolstrip ?
        ReviewReportTitle("admin_txtofficers")
        SetOutputTitleText(Menu_TitleEdit)
        If Not OK Then Exit Sub

        SetPortrait(PrintDocument1)
        OK = True
        ' The preview control uses PrintDocument1, so previewing runs the same PrintPage handler,
        ' copy loop included.
        My.Forms.Frm_PreviewSheet.PrintPrevCtrl.Document = PrintDocument1
        Try
            My.Forms.Frm_PreviewSheet.ShowDialog()
            ' PreviewToPrint holds the choice made on the preview form. "Default" prints through
            ' PrintTheJob; "PrintDialog" prints directly with the Pset settings when OK is set.
            ' Any other value prints nothing.
            Select Case PreviewToPrint
                Case "Default"
                    PrintTheJob(SkipDialog, PrintDocument1, PrintDialog1, "Y", True)
                Case "PrintDialog"
                    If OK Then
                        PrintDocument1.PrinterSettings = Pset.PrinterSettings
                        PrintDocument1.Print()
                    End If
            End Select
        Catch ex As Exception
            PreviewFail(ex)
        End Try

    End Sub
    Private Sub Menu_TitleEdit_Click(
                  sender As Object,
                  e As EventArgs) _
              Handles Menu_TitleEdit.Click
        ' DoEvents and Refresh repaint the form at once, so the flipped title text shows
        ' immediately.
        Menu_TitleEdit.Text = FlipOutputTitleText(Menu_TitleEdit)
        My.Application.DoEvents()
        Refresh()
    End Sub
    Private Sub Btn_EditOfficers_Click(
                  sender As Object,
                  e As EventArgs) _
              Handles Menu_ContestOfficers.Click, Ctx_ContestOfficers.Click
        ' After the officer editor closes, names and flag images are reloaded so the labels show
        ' the edited values.
        GetMyPosition(Me)
        My.Forms.Frm_ContestFileChange.ShowDialog()
        InstallOfficerNames()
        Set_NatFlags()
        My.Application.DoEvents()
        Refresh()

    End Sub

    Private Sub Menu_Import_Click(
                  sender As Object,
                  e As EventArgs) _
              Handles Menu_Import.Click
        ' OK is cleared first, so closing the import dialog without confirming leaves it False and
        ' nothing is copied.
        OK = False
        Xloc = Me.Location.X
        Yloc = Me.Location.Y
        My.Forms.Frm_JuryAndOfficialsImport.ShowDialog()
        If Not OK Then Exit Sub

        ' TxStore1 rows 1 to 4 are jury members and rows 5 to 8 are the four officers. Columns 0,
        ' 1 and 2 hold first name, last name and nation. A row with an empty first name is
        ' skipped. FindString gives -1 when no entry matches, which clears the combo selection.
        If TxStore1(1, 0) > "" Then
            Txt_Jury1first.Text = TxStore1(1, 0)
            Txt_Jury1last.Text = TxStore1(1, 1)
            Combo_J1nat.SelectedIndex = Combo_J1nat.FindString(TxStore1(1, 2))
        End If
        If TxStore1(2, 0) > "" Then
            Txt_Jury2first.Text = TxStore1(2, 0)
            Txt_Jury2last.Text = TxStore1(2, 1)
            Combo_J2nat.SelectedIndex = Combo_J2nat.FindString(TxStore1(2, 2))
        End If
        If TxStore1(3, 0) > "" Then
            Txt_Jury3first.Text = TxStore1(3, 0)
            Txt_Jury3last.Text = TxStore1(3, 1)
            Combo_J3nat.SelectedIndex = Combo_J3nat.FindString(TxStore1(3, 2))
        End If
        If TxStore1(4, 0) > "" Then
            Txt_Jury4first.Text = TxStore1(4, 0)
            Txt_Jury4last.Text = TxStore1(4, 1)
            Combo_J4nat.SelectedIndex = Combo_J4nat.FindString(TxStore1(4, 2))
        End If
        ' Officer rows also go through PutX under the ty-prefixed keys that PrintPage reads back
        ' with GetX, so imported officers appear in the next printout.
        If TxStore1(5, 0) > "" Then
            Lab_CD.Text = TxStore1(5, 0) + " " + TxStore1(5, 1)
            Lab_CDnat.Text = TxStore1(5, 2)
            PutX(ty + "cdname1", TxStore1(5, 0))
            PutX(ty + "cdname2", TxStore1(5, 1))
            PutX(ty + "cdnat", TxStore1(5, 2))
            If TxStore1(5, 2) > "" Then
                Item = Pan_05
                FitFlag(Item, TxStore1(5, 2))
            End If
        End If

        If TxStore1(6, 0) > "" Then
            Lab_SD.Text = TxStore1(6, 0) + " " + TxStore1(6, 1)
            Lab_SDnat.Text = TxStore1(6, 2)
            PutX(ty + "sdname1", TxStore1(6, 0))
            PutX(ty + "sdname2", TxStore1(6, 1))
            PutX(ty + "sdnat", TxStore1(6, 2))
            If TxStore1(6, 2) > "" Then
                Item = Pan_06
                FitFlag(Item, TxStore1(6, 2))
            End If
        End If

        If TxStore1(7, 0) > "" Then
            Lab_FD.Text = TxStore1(7, 0) + " " + TxStore1(7, 1)
            Lab_FDnat.Text = TxStore1(7, 2)
            PutX(ty + "fdname1", TxStore1(7, 0))
            PutX(ty + "fdname2", TxStore1(7, 1))
            PutX(ty + "fdnat", TxStore1(7, 2))
            If TxStore1(7, 2) > "" Then
                Item = Pan_07
                FitFlag(Item, TxStore1(7, 2))
            End If
        End If

        If TxStore1(8, 0) > "" Then
            Lab_CJ.Text = TxStore1(8, 0) + " " + TxStore1(8, 1)
            Lab_CJnat.Text = TxStore1(8, 2)
            PutX(ty + "cjname1", TxStore1(8, 0))
            PutX(ty + "cjname2", TxStore1(8, 1))
            PutX(ty + "cjnat", TxStore1(8, 2))
            If TxStore1(8, 2) > "" Then
                Item = Pan_08
                FitFlag(Item, TxStore1(8, 2))
            End If
        End If

        ' Marks the form data as changed after any confirmed import, even if every row was
        ' skipped.
        IsUpdated = True
    End Sub

    Private Sub PrintDocument1_BeginPrint(sender As Object, e As Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        ReleaseCapture()    'For closing the mainform dropdown menu

        ' The page counter restarts at 1 for each print or preview run.
        PageCount = 1

        ' The print dialog is shown unless SkipDialog is set, and cancelling it aborts the job.
        ' SkipDialog is cleared after one use, so it suppresses the dialog for a single job only.
        If Not SkipDialog Then
            With PrintDialog1
                .AllowPrintToFile = False
                .Document = PrintDocument1
                If Not (.ShowDialog = DialogResult.OK) Then e.Cancel = True
            End With
        Else
            SkipDialog = False
        End If
    End Sub

    Private Sub PrintDocument1_EndPrint(sender As Object,
                  e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.EndPrint
        ' The preview sheet's timer starts at the end of every print job from this document,
        ' whether printed or previewed.
        My.Forms.Frm_PreviewSheet.StartTimer()
    End Sub
End Class
