' Handles preview and printing of the sequence image list. The click handler confirms a title,
' builds the list, sets landscape and runs the preview dialog. After the dialog closes,
' PreviewToPrint picks the route: "Default" hands off to PrintTheJob, and "PrintDialog" prints
' with Pset's settings when OK is set. BeginPrint resets paging and shows the print dialog unless
' SkipDialog is set. EndPrint restarts the preview form's timer.
Partial Public Class Frm_SequenceImageEditor
    Inherits System.Windows.Forms.Form


    Private Sub Output_PreviewList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStrip_Prev4Up.Click, Menu_Preview4Up.Click, Output_Prev4Up.Click, Menu_PrevList.Click, ToolStrip_PrevList.Click, Output_PrevList.Click

        '******************QUERY TITLE
        ReviewReportTitle("admin_txtseqs")
        SetOutputTitleText(Menu_TitleEdit)
        If Not OK Then Return

        MakeSeqImgList()

        '****************run preview form
        SetLandscape(PrintDocument1)

        Frm_PreviewSheet.PrintPrevCtrl.Document = PrintDocument1

        ' One handler serves both the list items and the 4-up items, so PrintList is true only for
        ' the three list items and false for the 4-up ones.
        If sender.name = "Output_PrevList" _
        Or sender.name = "ToolStrip_PrevList" _
        Or sender.name = "Menu_PrevList" _
        Then PrintList = True Else PrintList = False

        Try


            Frm_PreviewSheet.ShowDialog()

            Select Case PreviewToPrint     'returned from preview on close

                Case "Default"             'using output default settings
                    PrintTheJob(SkipDialog, PrintDocument1, PrintDialog1, "Y", True)

                Case "PrintDialog"       'prints directly using settings

                    If OK Then
                        PrintDocument1.PrinterSettings = Pset.PrinterSettings
                        PrintDocument1.Print()
                    End If

            End Select

        Catch ex As Exception
            PreviewFail(ex)
        End Try

        ' The image refresh timer restarts whether the preview succeeded or failed.
        Me.Timer_ImgRefresh.Start()
    End Sub


    '##### card printing module

    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        ReleaseCapture()         'releases the mouse capture
        PageCount = 1
        RestartHere = 0     'starts at comp 1
        ' SkipDialog is a one-shot switch that suppresses the dialog for this job only, so the
        ' next print asks again.
        If SkipDialog Then
            SkipDialog = False  'reset switch
        Else

            With PrintDialog1

                .AllowPrintToFile = False
                .Document = PrintDocument1

                RestartHere = 0  'default start a judge 1

                ' Cancelling the dialog cancels the whole print job.
                If .ShowDialog() <> DialogResult.OK Then
                    e.Cancel = True
                End If

            End With
        End If
    End Sub

    Private Sub PrintDocument1_EndPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.EndPrint
        Frm_PreviewSheet.StartTimer()
    End Sub


    '************ report printing

End Class
