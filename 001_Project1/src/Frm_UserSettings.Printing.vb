' Prints a font sample page for this settings form and handles several other settings controls.
' PrintOutput sets skipdialog before calling Print, so BeginPrint skips its own dialog once. Any
' other print on PrintDocument1 shows the dialog in BeginPrint and can be cancelled there.
' PrintPage draws the logo, the sample lines, a border and a footer, and EndPrint restarts the
' preview sheet timer. The PZ checkbox rewrites part of keybd.txt and a context setting, and the
' delimiter box accepts only digits and backspace.
Imports System.Runtime.InteropServices
Imports System.Drawing.Printing
Imports System.Threading
Imports System.IO

Partial Public Class Frm_UserSettings
    Inherits System.Windows.Forms.Form

#Region " Window Movement and State Control "


#End Region
#Region " OTHER PRINT SUBS "

    Private Sub PrintOutput(ByVal Pstyle As String)

        ' BeginPrint clears this flag the first time it sees it, so each PrintOutput call
        ' suppresses exactly one BeginPrint dialog.
        skipdialog = True

        ' The orientation is written both to Pset's printer defaults and to the document's page
        ' settings, so both print paths below use the same orientation.
        If Pset.Landscape = False Then
            Pset.PrinterSettings.DefaultPageSettings.Landscape = False
            PrintDocument1.DefaultPageSettings.Landscape = False
            PrintDocument1.DocumentName = "Portrait page ..."
        Else
            Pset.PrinterSettings.DefaultPageSettings.Landscape = True
            PrintDocument1.DefaultPageSettings.Landscape = True
            PrintDocument1.DocumentName = "Landscape page ..."
        End If

        Try
            Select Case Pstyle

                ' "Y" prints at once with Pset's printer settings. Any other value shows the
                ' dialog with copies forced to 1, and prints only if the user clicks OK.
                Case "Y"
                    PrintDocument1.PrinterSettings = Pset.PrinterSettings
                    PrintDocument1.Print()

                Case Else

                    With PrintDialog1
                        .PrinterSettings = PrintDocument1.PrinterSettings
                        .PrinterSettings.Copies = 1
                        .AllowPrintToFile = False
                        If .ShowDialog = DialogResult.OK Then
                            PrintDocument1.PrinterSettings = .PrinterSettings
                            PrintDocument1.Print()
                        End If
                    End With
            End Select

        Catch ex As Exception
            ' Exceptions from either path, including those raised during Print, are passed to
            ' PreviewFail.
            PreviewFail(ex)
        End Try


    End Sub

    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint

        ReleaseCapture()

        If skipdialog = True Then
            skipdialog = False
            Exit Sub
        End If

        With PrintDialog1
            .AllowPrintToFile = False             ' Set to True If file print option required 
            .Document = PrintDocument1
            ' Only OK lets the print go ahead. Any other result sets e.Cancel, so no page is
            ' printed.
            If .ShowDialog = DialogResult.OK Then
            Else
                e.Cancel = True
            End If
        End With

    End Sub

#End Region

    Private Sub Rad_EnableEditing_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rad_EnableEditing.CheckedChanged

        ' The radio's Checked state is passed straight through, so unchecking turns title editing
        ' off.
        Select Case Rad_EnableEditing.Checked

            Case True
                SetOutputTitleEditing(True)

            Case Else
                SetOutputTitleEditing(False)

        End Select

    End Sub

    Private Sub Chk_UseThePZ_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_UseThePZ.CheckedChanged


        ' Changes made while FormShowing is False leave keybd.txt and the context file untouched.
        If FormShowing = True Then

            Thread.Sleep(250)
            ' Kdata is reloaded here, then five characters from 1-based position 106 are
            ' overwritten and the whole string is written back. The Mid$ statement never changes
            ' the string's length.
            GetKeyboardDataFile()

            Dim L_Ctx As String

            Select Case Chk_UseThePZ.Checked

                Case True
                    L_Ctx = "Y"
                    Mid$(Kdata, 106, 5) = "88   "
                    Msg_Text = "Perception Zero (PZ) setting changed ..."
                    Msg_Text = Msg_Text & "¦The PZ will be used in this contest. Pilots marks"
                    Msg_Text = Msg_Text & "¦can be entered using the 'X' key."
                    Msg_BtnTxt = "O"
                    Msg_BtnDlg = "Y"
                    Msg_Type = "I"
                    ShowMessage(Me)

                Case Else
                    L_Ctx = "N"
                    Mid$(Kdata, 106, 5) = "     "
                    Msg_Text = "Perception Zero (PZ) setting changed ..."
                    Msg_Text = Msg_Text & "¦The PZ will NOT be used in this contest."
                    Msg_BtnTxt = "O"
                    Msg_BtnDlg = "Y"
                    Msg_Type = "I"
                    ShowMessage(Me)

            End Select

            File.WriteAllText(DirSupp & "/keybd.txt", Kdata)                  '-- updates keybd.txt file

            ' "Y" or "N" is stored under admin_pzisused, then SaveCtxFile saves it.
            PutX("admin_pzisused", L_Ctx)
            SaveCtxFile()

        End If

    End Sub

    Private Sub PrintDocument1_EndPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.EndPrint   '-- used by preview sheet print
        ' This runs after every print job on PrintDocument1, not only after preview sheet prints.
        Frm_PreviewSheet.StartTimer()
    End Sub

    Private Sub PrintDocument1_Print(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        Page_Logo(sender, e)

        ' Yadd is the vertical offset below the top margin. The samples sit at 8, 32, 54 and 74,
        ' and each smaller font is shifted 2 units further right.
        Xadd = 0
        Yadd = 8
        e.Graphics.DrawString("14pt Bold Arial text as it will appear in any Score col header", FntArial_14B, Brushes.Black, PmrgL, PmrgT + Yadd)
        Yadd = Yadd + 24
        e.Graphics.DrawString("12pt Regular Arial text as it will appear in Reports", FntArial_12R, Brushes.Black, PmrgL, PmrgT + Yadd)
        Yadd = Yadd + 22
        e.Graphics.DrawString("10pt Regular Arial text as it will appear in Reports", FntArial_10R, Brushes.Black, PmrgL + 2, PmrgT + Yadd)
        Yadd = Yadd + 20
        e.Graphics.DrawString("8pt Regular Arial text as it will appear in Reports", FntArial_08R, Brushes.Black, PmrgL + 4, PmrgT + Yadd)
        Yadd = Yadd + 20

        ' The border spans the printable width and stops 20 units above the bottom margin, which
        ' leaves room for the footer drawn at Yadd, 10 units above that margin.
        DrawRoundedRectangle(e, PmrgL, PmrgT, CInt(Pwidth - PmrgL - PmrgR), CInt(Pheight - PmrgT - PmrgB - 20), 1, 6)

        Yadd = CInt(Pheight - PmrgT - PmrgB - 10)
        FooterType = 1
        FooterOfst = 0
        CalcType = ""
        FooterBuild("")
        FooterPrint(sender, e)

        ' The sample is always a single page.
        e.HasMorePages = False

    End Sub

    Private Sub Txt_RtsDelimeter_TextChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_RtsDelimeter.KeyPress

        ' Despite the method name, this handles KeyPress. Backspace (8) passes, and any other key
        ' outside '0' to '9' (codes 48 to 57) is marked handled and never reaches the box.
        If Not Asc(e.KeyChar) = 8 Then
            If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then e.Handled = True
        End If

    End Sub

End Class
