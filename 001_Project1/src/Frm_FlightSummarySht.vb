Imports System.Drawing.Printing
Imports System.Runtime.InteropServices

Public Class Frm_FlightSummarySht

    Friend StdCIVApens As String = "    Use the standard CIVA Unlimited penalty set"
    Friend Olist As Boolean


    Private Sub Frm_FlightSummarySht_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LocateForm(Me, Xloc, 70, Yloc, 35)
        LoadCtxFile()
        ShowComboGroups = False

        Dim SelctInx As Integer
        FillSeqGrpCombo(Me, ComboSeq, "", 0, False)
        SelctInx = ComboSeq.SelectedIndex()
        ' SelctInx is read before the insert. The +1 relies on the new entry landing at index 0
        ' ahead of the filled items. With no prior selection (-1), it selects index 0, the
        ' standard set.
        ComboSeq.Items.Insert(0, StdCIVApens)
        ComboSeq.SelectedIndex = SelctInx + 1

        If OK = False Then ComboSeq.SelectedIndex = 0
        SetTheHeaderStripColours(Me)
        FSS = True
        OutputOn_SaveOff(Nothing, Btn_Output)

    End Sub

    Private Sub ComboSeq_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboSeq.SelectedIndexChanged
        ' Clearing the array on every selection stops titles from the previous sequence staying in
        ' later slots. Slots 1 to 12 are used and index 0 is not.
        ReDim TxStore3(1, 12)
        ' Characters 4-5 of the item text give the sequence number. For the standard entry Mid
        ' gives " U", so Val returns 0.
        Dim SeqNo As Integer = Val(Mid(ComboSeq.SelectedItem.ToString(), 4, 2))

        GetxFlags()
        ' Position 12 of Flags holds the sequence number plus 31 as one character, for example 7
        ' stored as Chr(38) and the standard set as Chr(31). The same encoding is written again on
        ' closing.
        Mid(Flags, 12, 1) = Chr(SeqNo + 31)
        PutxFlags()
        Timer_DropList.Interval = 250

        Txt_Penalties.Text = ""
        ' Next free slot, so active penalties are packed from slot 1 with no gaps.
        Dim x As Integer = 1
        '
        '   How many penalties are selected in each individual sequence
        '
        If ComboSeq.SelectedItem.ToString = StdCIVApens Then
            TxStore3(1, 1) = "   Too Low"
            TxStore3(1, 2) = "   Too High"
            TxStore3(1, 3) = "   Box Outs"
            TxStore3(1, 4) = "   Interruptions"
            TxStore3(1, 5) = "   Insertions"
            TxStore3(1, 6) = "   Missed Slot"
            TxStore3(1, 7) = "   Training Violation"
            TxStore3(1, 8) = "   Wing Rocks"
            TxStore3(1, 9) = "   Time (seconds)"
            TxStore3(1, 10) = "   Other"
            TxStore3(1, 11) = "   Disqualified Figure"
        Else
            '
            SeqNo = Val(Mid(ComboSeq.SelectedItem.ToString(), 4, 2))
            For u = 1 To 10
                Dim Actv As String
                ' Keys are zero-padded, for example "seq07_pen03active", and only the value "A"
                ' counts as active.
                Actv = GetX("seq" & SeqNo.ToString.PadLeft(2, "0") & "_pen" & u.ToString.PadLeft(2, "0") & "active")
                If Actv = "A" Then
                    TxStore3(1, x) = GetX("seq" & SeqNo.ToString.PadLeft(2, "0") & "_pen" & u.ToString.PadLeft(2, "0") & "title")
                    x = x + 1
                End If
            Next
        End If
        ' Only slots 1 to 11 are listed in the text box. Slot 12 is filled afterwards, so it
        ' prints on the sheet but never shows here.
        For u = 1 To 11
            ' Nothing compares equal to "" here, so unused slots are skipped.
            If TxStore3(1, u) > "" Then
                Txt_Penalties.Text = Txt_Penalties.Text & "   " & TxStore3(1, u) & vbCrLf
            End If
        Next
        ' Drops the final two-character CrLf so the box has no trailing blank line.
        If Txt_Penalties.Text.EndsWith(vbCrLf) Then
            Txt_Penalties.Text = Microsoft.VisualBasic.Left(Txt_Penalties.Text, Len(Txt_Penalties.Text) - 2)
        End If
        ' The 12th printed penalty row always carries this title, whichever sequence is selected.
        TxStore3(1, 12) = "CJ additional penalty"
    End Sub

    Private Sub AnyTime_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Select Case HandleKeyDownResponse(sender, e)
            Case "Preview"
                Output_Preview_Click(sender, e)
            Case "Print"
                Output_Print_Click(sender, e)
            Case "Dialog"
                ' Passing the string makes sender.ToString contain "dialog", which is what
                ' Output_Print_Click tests to show the print dialog. The menu items reach the same
                ' branch only because their Text contains lower-case "dialog".
                Output_Print_Click("dialog", e)
            Case "Help!"
                ShowHelpPage(Me.Name.ToString)
            Case Else
                Exit Select
        End Select
    End Sub

    Private Sub ShowOutputList(sender As Object, e As MouseEventArgs) Handles Btn_Output.MouseMove
        '
        ' This inside function initiates a timer tick event which will test if the form if still displayed
        '   if not it closes it
        '
        If OutputList.Visible = False Then
            OutputList.Show(Btn_Output, 0, 0)
            RemoveHandler OutputList.MouseLeave, AddressOf HideOutputList
            AddHandler OutputList.MouseLeave, AddressOf HideOutputList
        End If
        ' Restarted on every mouse move over the button, so the 250 ms check keeps running while
        ' the list is open.
        Timer_DropList.Start()
    End Sub

    Private Sub HideOutputList(sender As Object, e As EventArgs)
        '
        ' This bit of code hides the drop down list
        '
        If Olist = True Then Exit Sub
        RemoveHandler OutputList.MouseLeave, AddressOf HideOutputList
        OutputList.Hide()
    End Sub

    Private Sub Timer_DropList_Tick(sender As Object, e As EventArgs) Handles Timer_DropList.Tick
        '
        '   This code monitors the mouse position and enables or disables 'Olist' which is used to
        '   control when the Hide Output List event is executed
        '
        CheckMousePos()
        ' The list stays open only while it is visible and the pointer is over it. Otherwise the
        ' timer stops and the list is hidden.
        If OutputList.Visible = True And Olist = True Then Exit Sub
        Timer_DropList.Stop()
        HideOutputList(sender, e)
    End Sub

    Private Sub CheckMousePos()
        '
        '   This code monitors the mouse position to determine if the Output list should remain open
        '
        If OutputList.Visible Then
            ' MousePosition is in screen coordinates, as are the drop-down's Bounds.
            If OutputList.Bounds.Contains(MousePosition) Then
                Olist = True
            Else
                Olist = False
            End If
        End If
    End Sub

    Private Sub ToolStripLogo_Click(sender As Object, e As EventArgs) Handles ToolStripLogo.Click, Menu_Logo.Click
        Frm_LogoControl.ShowDialog()
    End Sub

    Private Sub menu_filesettings_Click(sender As Object, e As EventArgs) _
   Handles menu_useroptions.Click, Menu_Defaults.Click
        Frm_UserSettings.ShowDialog()
        SetTheHeaderStripColours(Me)
    End Sub

    Private Sub Pbx_Help_Click(sender As Object, e As EventArgs) Handles ToolStrip_Instructions.Click, Menu_Info.Click
        ShowHelpPage(Me.Name.ToString)
    End Sub

    Private Sub Btn_CloseForm_Click(sender As Object, e As EventArgs) Handles Btn_CloseForm.Click
        Me.Close()
    End Sub

    Private Sub Frm_FlightSummarySht_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        RemoveHandler Me.KeyDown, AddressOf AnyTime_KeyDown
        Dim SeqNo As Integer = Val(Mid(ComboSeq.SelectedItem.ToString(), 4, 2))
        GetxFlags()
        Mid(Flags, 12, 1) = Chr(SeqNo + 31)
        PutxFlags()
        SaveCtxFile()
        ' FSS is True only while this form is open; it is set on load.
        FSS = False
    End Sub

    Private Sub PrintDocument1_PrintPage(sender As Object, e As Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' *****************************************************************************
        '   Outputs pilot and judge data to print preview or to printer
        '
        '   This form prints out onto A5 size stationary, two-up on an A4 guide sheet
        '   NOTE the sheet guide dimensions are tweaked to enable better placement
        '   of text and to improve rectangle alignment. 
        '

        '
        ' The following sets a dummy off-set for left-hand print positions
        '
        Dim Intvl As Integer = 570        ' Simulates A5 paper width
        ' Intvl 570 shifts every element right to draw an identical second sheet on the other half
        ' of the page.
        Call Page_Logo(sender, e)
        '
        Dim SeqNum As String = ComboSeq.SelectedItem.ToString()
        ' The standard entry prints its own text as the heading, without "Use only for:".
        If ComboSeq.SelectedIndex = 0 Then
        Else
            Dim Num As String
            Dim Lev As String
            Num = Mid(SeqNum, 8, 3)
            Lev = LevShToLong(Num)
            ' Drops the first 12 characters of the item text and prefixes the long level name
            ' decoded from characters 8-10.
            SeqNum = Lev & " " & Trim(Microsoft.VisualBasic.Right(SeqNum, Len(SeqNum) - 12))

            e.Graphics.DrawString("Use only for:", FntArial_10I, Brushes.Black, 70, 20)                    ' DRARATIA style
            e.Graphics.DrawString("Use only for:", FntArial_10I, Brushes.Black, 70 + Intvl, 20)        ' Dummy FSS

        End If

        e.Graphics.DrawString(SeqNum, FntArial_12B, Brushes.Black, 70, 37)   ' DRARATIA style
        e.Graphics.DrawString(SeqNum, FntArial_12B, Brushes.Black, 70 + Intvl, 37)  ' Dummy FSS

        e.Graphics.DrawString("Flight Summary Sheet", FntArial_20B, Brushes.Black, 70, 56)                         ' The 'dummy' drop page
        e.Graphics.DrawString("Flight Summary Sheet", FntArial_20B, Brushes.Black, 70 + Intvl, 56)        ' The 'dummy' drop page

        ' Rotates 315 degrees about the page origin, so the "Staple here" coordinates below are in
        ' rotated space. Restore must follow (the page's own transform back), or every box after it
        ' would be drawn rotated.
        Dim Unrotated = e.Graphics.Save()
        e.Graphics.RotateTransform(315)
        e.Graphics.DrawString("Staple", FntArial_08I, Brushes.Red, -20, 45)
        e.Graphics.DrawString("here", FntArial_08I, Brushes.Red, -18, 58)
        e.Graphics.DrawString("Staple", FntArial_08I, Brushes.Red, 375, 440)
        e.Graphics.DrawString("here", FntArial_08I, Brushes.Red, 375, 455)
        e.Graphics.Restore(Unrotated)

        '    '   These rectangles frame the Flight number and Pilot name and number boxes
        '*********************************************************************************************************
        '
        DrawRoundedRectangle(e, 40, 100, 500, 40, 1, 4)
        DrawRoundedRectangle(e, 40 + Intvl, 100, 500, 40, 1, 4)
        e.Graphics.DrawString("Flight #:            Pilot:", FntArial_14B, Brushes.Black, 50, 108)    ' Formatting offsets added to Y to prevent overlay of box lines
        e.Graphics.DrawString("Flight #:            Pilot:", FntArial_14B, Brushes.Black, 50 + Intvl, 108)

        '

        DrawRoundedRectangle(e, 40, 150, 175, 480, 1, 4)      ' Figs box
        DrawRoundedRectangle(e, 40 + Intvl, 150, 175, 480, 1, 4)      ' Figs box
        e.Graphics.DrawLine(Pens.Black, 120, 150, 120, 630)        ' Inner line on box
        e.Graphics.DrawLine(Pens.Black, 120 + Intvl, 150, 120 + Intvl, 630)
        e.Graphics.DrawLine(Pens.Black, 435, 150, 435, 510)
        e.Graphics.DrawLine(Pens.Black, 435 + Intvl, 150, 435 + Intvl, 510)
        e.Graphics.DrawString("Figure:     CHZ:", FntArial_12B, Brushes.Black, 50, 162)              ' Offset added to 155 to prevent overlay to outer line  
        e.Graphics.DrawString("Figure:     CHZ:", FntArial_12B, Brushes.Black, 50 + Intvl, 162)
        e.Graphics.DrawString("X", FntArial_20B, Brushes.Blue, 175, 153)              ' Item laid on top in blue
        e.Graphics.DrawString("X", FntArial_20B, Brushes.Blue, 175 + Intvl, 153)

        ' Fifteen figure rows 29 apart. The last line falls at 190 + 14 × 29 = 596, inside the box
        ' that ends at 630.
        For i = 1 To 15
            Dim CN As String = i
            If i < 10 Then CN = " " & CN
            e.Graphics.DrawString(CN, FntArial_14R, Brushes.Black, 65, 195 + ((i - 1) * 29))          ' Offset added to 188 text to prevent overlay
            e.Graphics.DrawString(CN, FntArial_14R, Brushes.Black, 65 + Intvl, 195 + ((i - 1) * 29))
            e.Graphics.DrawLine(Pens.Black, 40, 190 + ((i - 1) * 29), 40 + 175, 190 + ((i - 1) * 29))           ' Figure lines and numbers
            e.Graphics.DrawLine(Pens.Black, 40 + Intvl, 190 + ((i - 1) * 29), 40 + 175 + Intvl, 190 + ((i - 1) * 29))
        Next
        '
        ' The penalty box
        '
        DrawRoundedRectangle(e, 223, 150, 317, 480, 1, 4)       ' Penalties box
        DrawRoundedRectangle(e, 223 + Intvl, 150, 317, 480, 1, 4)       ' Penalties box
        e.Graphics.DrawString("Penalties:                              Quantity:", FntArial_12B, Brushes.Black, 233, 162)            ' Offset added to 155 to prevent overlay
        e.Graphics.DrawString("Penalties:                              Quantity:", FntArial_12B, Brushes.Black, 233 + Intvl, 162)

        ' Twelve penalty rows, with the last line at 190 + 11 × 29 = 509. This matches the
        ' quantity divider that stops at 510.
        For i = 1 To 12
            Dim CN As String = TxStore3(1, i)
            e.Graphics.DrawString(CN, FntArial_14R, Brushes.Black, 233, 195 + ((i - 1) * 29))
            e.Graphics.DrawString(CN, FntArial_14R, Brushes.Black, 233 + Intvl, 195 + ((i - 1) * 29))
            e.Graphics.DrawLine(Pens.Black, 223, 190 + ((i - 1) * 29), 540, 190 + ((i - 1) * 29))
            e.Graphics.DrawLine(Pens.Black, 223 + Intvl, 190 + ((i - 1) * 29), 540 + Intvl, 190 + ((i - 1) * 29))
        Next
        '
        '   Comments sect
        '
        DrawRoundedRectangle(e, 40, 640, 500, 125, 1, 4)          'Comments box
        DrawRoundedRectangle(e, 40 + Intvl, 640, 500, 125, 1, 4)
        e.Graphics.DrawString("Comments", FntArial_12B, Brushes.Black, 50, 650)
        e.Graphics.DrawString("Comments", FntArial_12B, Brushes.Black, 50 + Intvl, 650)
        e.Graphics.DrawString("CJ Initials", FntArial_12B, Brushes.Black, 335, 730)          ' Line up the CJ initials
        e.Graphics.DrawString("CJ Initials", FntArial_12B, Brushes.Black, 335 + Intvl, 730)
        ' HasMorePages stays True until the incremented PrintCopy exceeds PrintCopies. PrintCopy
        ' is not reset in this form.
        PrintCopy += 1
        If PrintCopy <= PrintCopies Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False
        End If
    End Sub

    Private Sub Output_Preview_Click(sender As Object, e As EventArgs
                                      ) Handles ToolStrip_Preview.Click, Menu_Preview.Click, PBox_DRARATIA_FSS.Click, Output_Preview.Click
        '
        ' *****************************************************************************************************
        '
        SetLandscape(PrintDocument1)
        Frm_PreviewSheet.PrintPrevCtrl.Document = PrintDocument1
        ' --- Load the flexible preview and print dialog and try & print the document
        Try
            Frm_PreviewSheet.ShowDialog()
            Select Case PreviewToPrint
                Case "Default"
                    PrintTheJob(SkipDialog, PrintDocument1, PrintDialog1, "Y", True)
                Case "PrintDialog"
                    If OK Then
                        PrintDocument1.PrinterSettings = Pset.PrinterSettings
                        PrintDocument1.Print()
                    End If
                Case Else
                    Exit Select
            End Select
        Catch ex As Exception
            PreviewFail(ex)
        End Try
    End Sub

    Private Sub Output_CIVA_FSS_Click(sender As Object, e As EventArgs
                                      ) Handles Output_PDF.Click, PBox_CIVA_FSS.Click
        ' Hands the PDF to the machine's opener; the file must sit in DirAppc under this exact name.
        OpenWithHost(DirAppc & "/CIVA Chief Judges Flight Summary Sheet.pdf")
    End Sub

    Private Sub Output_Print_Click(sender As Object, e As EventArgs) Handles Menu_PrintDialog.Click,
                                    Output_Print.Click, Menu_Print.Click, ToolStrip_PrintDialog.Click,
                                    ToolStrip_Print.Click, OutputList_PrintDialog.Click
        '
        ' ***************************************************************
        ' Formats and controls printing: two sheets side by side on a landscape page, as previewed
        '
        SetLandscape(PrintDocument1)
        ' Set True first so that the print dialog path can clear it on cancel and stop the job.
        OK = True
        ' For menu items, ToString returns the item Text, so renaming "Print dialog" items changes
        ' which branch runs.
        If sender.ToString.Contains("dialog") Then
            PrintDialogShow(SkipDialog, PrintDocument1, PrintDialog1)
        Else
            Pset.PrinterSettings.PrinterName = GetDefaultPrinter()
        End If
        If OK Then
            PrintTheJob(SkipDialog, PrintDocument1, PrintDialog1, Mid(Flags, 4, 1), False)
        End If
        '
    End Sub

    Private Sub PrintDocument1_BeginPrint(sender As Object, e As PrintEventArgs) Handles PrintDocument1.BeginPrint
        ' Releases any mouse capture held by the form before the dialog or the printing starts.
        ReleaseCapture()
        ' SkipDialog is one-shot: it suppresses the dialog for this job only and is cleared here.
        If SkipDialog Then
            SkipDialog = False
        Else
            With PrintDialog1
                .AllowPrintToFile = False
                .Document = PrintDocument1
                If .ShowDialog() <> DialogResult.OK Then
                    ' Cancelling the dialog cancels the whole print job before any page is drawn.
                    e.Cancel = True
                End If
            End With
        End If
    End Sub

    Private Sub PrintDocument1_EndPrint(sender As Object, e As PrintEventArgs) Handles PrintDocument1.EndPrint
        ' Restarts the preview sheet's timer after each job ends, whether it was printed or
        ' cancelled.
        Frm_PreviewSheet.StartTimer()
    End Sub
End Class
