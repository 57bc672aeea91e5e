' Runs the preview-and-print flow for pilot mark sheets. Output_Preview_Click counts the marked
' pilots and may lock the sequence. It then builds the report data, calls MakePilotProcSheet for
' the first selected pilot and shows Frm_PreviewSheet, and afterwards prints according to
' PreviewToPrint. BeginPrint resets PageCount and, unless SkipDialog is set, prepares the first
' sheet and asks for a printer. MarkedP, PageCount and SkipDialog are shared between the handler
' and these print events.
Partial Public Class Frm_ProcMarkSheets
    Inherits System.Windows.Forms.Form

    Private Sub Output_Preview_Click(sender As Object, e As EventArgs) Handles Output_Preview.Click, Menu_Preview.Click, ToolStrip_Preview.Click

        ' Only items drawn in black in LstV_Pmark are counted, and with none the user is told and
        ' nothing is built.
        Call CountMarkedPilots()

        If MarkedPilots = 0 Then
            Call NoMarksEntered()
            Exit Sub
        End If

        Dim Nada As String = ""

        If FPS2 Then
            Lab_PropFPS.Visible = True
        Else
            Lab_PropFPS.Visible = False
        End If

        Call GetSelectedPilots()

        ' For an unlocked sequence, LockQuery answers through Nada: "Y" locks it and marks it
        ' finished, "C" cancels the preview, and any other answer carries on unlocked.
        If Slock = "N" Then
            Call LockQuery(Nada)

            If Nada = "Y" Then
                Call FlipSequenceLock()
                Slock = "Y"
                Call SetLockImage(Pbx_Lock)
                Lab_SeqCompleted.Text = TxtFinshd
            ElseIf Nada = "C" Then
                Lab_SeqCompleted.Text = TxtNotFin
                Exit Sub
            End If
        End If

        PilotNumber = PSelected(1)
        PageCount = Pcnt

        MarksOK = True
        Calc_NoMrk = False

        CJAseq = 0
        Call ValidatexFPSstatus()
        Lab_PropFPS.Visible = FPS2

        Call BuildReportData()
        Lab_PropFPS.Visible = False

        ' Either flag raised while building the report ends the preview before any sheet is made.
        If Calc_Abort Or Calc_Prblm Then Exit Sub

        Call Get_CJcol()

        MarkedP = 1

        Call MakePilotProcSheet(MarkedP)

        ' MarksOK was set True above, so only the calls in between can have cleared it.
        If MarksOK = False Then

            Msg_Text = "Nothing to see ..."
            Msg_Text += "¦No scoring Pilots have been selected, so no FPS"
            Msg_Text += "¦score-sheets will be shown."

            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"

            Nada = CStr(ShowMessage(Me))

            Exit Sub

        End If

        ' A value up to 10 gives portrait and 11 or more gives landscape; OK is set only in the
        ' portrait branch.
        If RawShtInf(0, 0) <= 10 Then
            Call SetPortrait(PrintDocument1)
            OK = True
        Else
            Call SetLandscape(PrintDocument1)
        End If

        Frm_PreviewSheet.PrintPrevCtrl.Document = PrintDocument1

        Try
            PilotNo = PSelected(MarkedP)

            Frm_PreviewSheet.ShowDialog()
        Catch ex As Exception
            Call PreviewFail(ex)
        End Try

        ' Printing after the preview starts again from the first selected pilot.
        MarkedP = 1

        Try
            ' "PrintDialog" prints with Pset's settings only when OK is True, and any other value
            ' prints nothing.
            Select Case PreviewToPrint
                Case = "Default"

                    Call MakePilotProcSheet(MarkedP)
                    Call PrintTheJob(SkipDialog, PrintDocument1, PrintDialog1, "Y", True)

                Case = "PrintDialog"

                    Call MakePilotProcSheet(MarkedP)

                    If OK Then
                        PrintDocument1.PrinterSettings = Pset.PrinterSettings
                        PrintDocument1.Print()
                    End If

                Case Else
            End Select
        Catch ex As Exception
            Call PreviewFail(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Always returns Nothing; the count is left in MarkedPilots.
    ''' </summary>
    Private Function CountMarkedPilots()
        If LstV_Pmark.Items.Count = 0 Then
            MarkedPilots = 0
            Return Nothing
        End If

        MarkedPilots = 0
        For A = 0 To LstV_Pmark.Items.Count - 1
            If LstV_Pmark.Items(A).ForeColor = System.Drawing.Color.Black Then MarkedPilots += 1
        Next

        Return Nothing
    End Function

    Private Sub PrintDocument1_BeginPrint(sender As Object, e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint

        Call ReleaseCapture()           '<mouse fix

        PageCount = 1

        RestartHere = 0

        ' SkipDialog lasts for one job: it is cleared here, so the next print shows the dialog
        ' again.
        If SkipDialog Then
            SkipDialog = False
        Else
            MarkedP = 1
            Call MakePilotProcSheet(MarkedP)

            MarkedP = 2

            With PrintDialog1
                .AllowPrintToFile = False
                .Document = PrintDocument1
                ' Closing the dialog without OK cancels the whole print job.
                If .ShowDialog() <> System.Windows.Forms.DialogResult.OK Then
                    e.Cancel = True
                End If
            End With
        End If
    End Sub

    Private Sub PrintDocument1_EndPrint(sender As Object, e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.EndPrint
        Call Frm_PreviewSheet.StartTimer()
    End Sub

End Class
