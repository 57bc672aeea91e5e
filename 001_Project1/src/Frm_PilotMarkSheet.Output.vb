Partial Friend Class Frm_PilotMarkSheet
    Inherits System.Windows.Forms.Form


    Public Delegate Sub MarkEnteredEventHandler(kmark As String)

    Private Sub Output_Textfile_Click(sender As Object, e As EventArgs) Handles Output_Textfile.Click, Menu_ASCII.Click
        'This proc will build a text file containing the marks sheet output - as though to printer
        Dim TxtFilename As String, FilePath As String, FigDesc As String, Item As String
        Dim I As Integer, K As Integer
        If Not Tablet_Marks_Entry Then
            ' Unsaved changes are saved first, and a failed save or a NoPrint result stops the
            ' export.
            If IsUpdated Then 'current data has to be saved
                'CALL ROUTINE TO SAVE DATA
                OK = True
                CheckMarksForm(sender, e)
                If OK = False Or NoPrint Then Exit Sub
                SaveTheFormData(sender, e)
                If OK = False Or NoPrint Then Exit Sub
            End If
        End If
        CheckDataToOutput()
        If OK = False Then Exit Sub
        Pprint = 1
        MakeDataTable(Pprint) 'ready for printing
        ' This exits with no message of its own.
        If Not CJ_OK Then Exit Sub
        PenaltiesLabel()
        If OK = False Then Exit Sub
        'Determine name of output file
        TxtFilename = "RawMarks_" & Dtab(2, 1) & "_" & Dtab(2, 2) & "_" & Dtab(2, 3) & "_" & Dtab(2, 4) & "_" & Dtab(2, 5)
        FixBadChrs(TxtFilename, True, True, False)
        FilePath = DirWork & "/" & TxtFilename & ".txt"
        ' The old file is deleted before any content is built, so a locked file stops the export
        ' with nothing written.
        If My.Computer.FileSystem.FileExists(FilePath) Then 'Delete it
            Try
                My.Computer.FileSystem.DeleteFile(FilePath)
            Catch ex As Exception
                'Can't delete the existing text file - it may be open in another application
                Msg_Text = "File problem ..."
                Msg_Text &= "¦" & "Can't delete the existing '" & FilePath & "' - it may  be open"
                Msg_Text &= "¦" & "in another application. Please resolve the problem and try again."
                Msg_BtnTxt = "O" : Msg_BtnDlg = "Y" : Msg_Type = "C"
                ShowMessage(Me)
                Exit Sub
            End Try
        End If
        'Starting the file contents ...
        'The figure
        FigDesc = Dtab(1, 1)
        'Set flags VpSheet, VpShtYN
        GetScoreValidity(SequenceNumber, PilotNumber)
        ' VpShtYN comes from GetScoreValidity, and anything but "Y" marks the sheet as not
        ' approved in both the header and the notes.
        If VpShtYN <> "Y" Then
            FigDesc &= ". HELD BACK by Chief Judge, not APPROVED"
        End If
        FigDesc &= Chr(13) & Chr(10)
        ' Contest info and judging info
        If Mid(Flags, 45, 1) = "Y" And RawShtInf(0, 17) > "0" Then 'Include Flight order no.
            FigDesc &= "F/O:" & RawShtInf(0, 17) & " "
        End If
        If Mid(Flags, 43, 1) = "Y" Then FigDesc &= Dtab(2, 1) & " "
        FigDesc &= Dtab(2, 2) & ", " & Dtab(2, 3) & " " & Dtab(2, 4) & " " & Dtab(2, 5) & Chr(13) & Chr(10)
        FigDesc &= "Level: " & Dtab(3, 1) & ", " &
                "Sequence: " & Dtab(3, 2) & Chr(13) & Chr(10)
        FigDesc &= Dtab(4, 1) & " at " & Dtab(4, 2) & ", " & Dtab(4, 3) & Chr(13) & Chr(10)
        FigDesc &= "Chief Judge: " & Dtab(5, 1) & " " & Dtab(5, 2) & Chr(13) & Chr(10)
        FigDesc &= "Judges: "
        For K = 4 To 4 + Val(Dtab(1, 2))
            If Trim(Dtab(5, K)) > "" Then FigDesc &= Dtab(5, K)
        Next
        ' Names are added with no separator here, so any trailing ", " is from the last name and
        ' is removed.
        If Strings.Right(FigDesc, 2) = ", " Then FigDesc = Strings.Left(FigDesc, Len(FigDesc) - 2)
        FigDesc &= Chr(13) & Chr(10) & Chr(13) & Chr(10)
        'judge's initials headers
        FigDesc &= Dtab(6, 1).PadRight(8)
        FigDesc &= Dtab(6, 2).PadRight(6)
        ' PadRight(2) cannot widen a two-character value, so "SF" is widened to four characters
        ' here.
        Item = Dtab(6, 3) : If Item = "SF" Then Item = "SF  "
        If Dtab(6, 3) > "" Then
            FigDesc &= "  " & Item.PadRight(2)
        End If
        ' Judge columns run from 4 to 3 + the judge count, so more than 15 judges would reach
        ' column 19, which holds the totals.
        For K = 4 To 3 + Val(Dtab(1, 2))
            ' Paddings in this header are set to line up with the mark rows below, and changing
            ' one shifts every later column.
            If K = 4 And Dtab(6, 3) > "" Then
                FigDesc &= Dtab(6, K).PadLeft(7)
            Else
                Item = Trim(Dtab(6, K))
                Select Case Item
                    Case "CJ"
                        FigDesc &= Item.PadLeft(10)
                    Case "CHZ"
                        FigDesc &= Item.PadLeft(7)
                    Case Else
                        FigDesc &= Item.PadLeft(10)
                End Select
            End If
        Next
        FigDesc &= Dtab(6, 19).PadLeft(16) & Dtab(6, 20).PadLeft(11) & Chr(13) & Chr(10)
        'pilot marks
        For I = 7 To 6 + Val(Dtab(1, 3))
            FigDesc &= Dtab(I, 1).PadLeft(3) & "    "
            FigDesc &= Dtab(I, 2).PadLeft(5) & "  "
            If Dtab(6, 3) > "" Then
                FigDesc &= "  " & Dtab(I, 3).PadLeft(2)
            End If
            FigDesc &= " "
            For K = 4 To 3 + Val(Dtab(1, 2))
                Item = Dtab(I, K)
                If Item.StartsWith("[") Then
                    FigDesc &= Item.PadLeft(9) & " "
                ElseIf Item = "OK" Then
                    FigDesc &= Item.PadLeft(8) & "    "
                Else
                    FigDesc &= Item.PadLeft(9) & " "
                End If
            Next
            FigDesc &= Dtab(I, 19).PadLeft(9) & " " & Dtab(I, 20).PadLeft(10) & Chr(13) & Chr(10)
        Next
        'Repeat judges names and initials if necessary
        For I = 27 To 26 + Val(Dtab(1, 4))
            If Dtab(I, 1) > "" Then
                FigDesc &= Dtab(I, 1).PadRight(7)
                FigDesc &= Dtab(I, 2).PadLeft(5) & "  "
                If Dtab(6, 3) > "" Then FigDesc &= "  " & Dtab(I, 3).PadLeft(2)
                FigDesc &= " "
                For K = 4 To 3 + Val(Dtab(1, 2))
                    Item = Dtab(I, K)
                    FigDesc &= Dtab(I, K).PadLeft(9) & " "
                Next
                FigDesc &= Dtab(I, 19).PadLeft(11) & " " & Dtab(I, 20).PadLeft(10) & Chr(13) & Chr(10)
            End If
        Next
        FigDesc &= Chr(13) & Chr(10)
        ' *** Comment (Fig. total held back)
        If VpShtYN <> "Y" Then
            FigDesc &= "Some judges marks may change when the sheet is released as APPROVED"
            FigDesc &= Chr(13) & Chr(10) & Chr(13) & Chr(10)
        End If
        'Penalty info
        FigDesc &= Dtab(30, 1).PadRight(25) & Dtab(30, 2).PadLeft(5) & Dtab(30, 3).PadLeft(10) &
                   Dtab(30, 4).PadLeft(11) & Chr(13) & Chr(10)
        For K = 31 To 41
            If Dtab(K, 1) > "" Then
                ' Blank cells are replaced by a space in Dtab itself, so later readers of these
                ' rows see " " rather than an empty string.
                If Dtab(K, 2) = "" Then Dtab(K, 2) = " "
                If Dtab(K, 3) = "" Then Dtab(K, 3) = " "
                Item = Dtab(K, 1)
                ' Longer labels lose their first three characters and get a four-space indent, for
                ' example a 10-character label becomes 4 spaces plus its last 7 characters. The
                ' total line keeps its full text.
                If Len(Item) > 4 And Item <> "Total penalties awarded:" Then
                    Item = "    " & Strings.Right(Item, Len(Item) - 3)
                End If
                FigDesc &= Item.PadRight(25) & Dtab(K, 2).PadLeft(5) & Dtab(K, 3).PadLeft(9) &
                    Dtab(K, 4).PadLeft(10) & Chr(13) & Chr(10)
            End If
        Next
        FigDesc &= Chr(13) & Chr(10)
        'Disqualification info
        If Disqualified Then
            Item = "Pilot disqualified"
            If DisqualFigNo > 0 Then Item &= " during figure " & DisqualFigNo
            FigDesc &= Item & Chr(13) & Chr(10) & "Reason given:" & Chr(13) & Chr(10) &
                DisqualReason & Chr(13) & Chr(10) & Chr(13) & Chr(10)
        End If
        'Group of marks & Score total
        FigDesc &= Dtab(42, 1).PadRight(25) & Dtab(42, 2).PadLeft(12) & Chr(13) & Chr(10)
        tx = "Raw equiv. score total "
        FigDesc &= tx & Dtab(43, 2).PadLeft(14) & Dtab(43, 3) & Chr(13) & Chr(10)
        ' The comparison is by string order, not length. Whatever follows the first Len(tx)
        ' characters of the row-43 label goes on its own line, because tx replaces the label's
        ' start.
        If Dtab(43, 1) > tx Then FigDesc &= " " & Strings.Right(Dtab(43, 1), Len(Dtab(43, 1)) - Len(tx)) & Chr(13) & Chr(10)
        FigDesc &= Dtab(44, 1).PadRight(25) & Dtab(44, 2).PadLeft(12) & Chr(13) & Chr(10)
        If Disqualified = False Then
            FigDesc &= Dtab(45, 1).PadRight(25) & Dtab(45, 2).PadLeft(13) & Chr(13) & Chr(10)
        Else
            ' A disqualified pilot always shows a final score of 0.0, whatever row 45 holds.
            FigDesc &= "Final score:".PadRight(25) & "0.0".PadLeft(12) & Chr(13) & Chr(10)
        End If
        FigDesc &= Chr(13) & Chr(10)
        'Two labels and notice - DO NOT PRINT ON TO THE NOTICE!
        FigDesc &= Dtab(46, 1) & Chr(13) & Chr(10)
        FigDesc &= Dtab(46, 2) & Chr(13) & Chr(10)
        FigDesc &= Dtab(46, 3)
        'Now we can write the header and figure lines to the file
        FileTx(FilePath, FigDesc)
        ' CtrlDown is cleared only after the file has been opened, and the saved-file message is
        ' skipped.
        If CtrlDown Then       'Open the file
            OpenWithHost(FilePath)
            CtrlDown = False   'Reset
        Else
            Msg_Text = "Your textfile has been filed ..."
            Msg_Text &= "¦" & "Your textfile -¦"
            Msg_Text &= "¦    " & TxtFilename & "¦"
            Msg_Text &= "¦has been filed in the folder -¦"
            Msg_Text &= "¦    " & DirWork & "¦" & "¦"
            Msg_Text &= "¦To view this text-file on your screen, hold the Ctrl key down before"
            Msg_Text &= "¦opening the Marks Output drop-menu and selecting this option."
            Msg_BtnTxt = "O" : Msg_BtnDlg = "Y" : Msg_Type = "I"
            ShowMessage(Me)
        End If
    End Sub

    Public Sub Output_Print_Click(sender As Object, e As EventArgs) Handles Output_Print.Click, Menu_Print.Click, Ctx_Print.Click,
            Output_PrintDialog.Click, Menu_PrintDialog.Click, Ctx_PrintDialog.Click
        'This is the code for the Print button
        OK = True
        CheckMarksForm(sender, e)     'User is done with marks entry

        If OK = False Then Exit Sub
        If Not Tablet_Marks_Entry Then
            If IsUpdated Then 'current data has to be saved
                OK = True
                SaveTheFormData(sender, e)
                If OK = False Or NoPrint Then Exit Sub
            End If
        End If
        CheckDataToOutput() 'Check if there is any data to output:
        If Not OK Then Exit Sub

        Call GetPilotMarks()      'Build the contents of PilotAllMarks()
        PenaltiesLabel() 'Set the penalty label text
        If OK = False Then Exit Sub

        If KeyText <> "Batch Print" Then
            ReDim PSelected(1)
            ' A single print takes the pilot number from characters 9 to 11 of the header label,
            ' and Val gives 0 if those are not digits. A batch print keeps the existing selection.
            PSelected(1) = Val(Mid$(HdrStrip_PilotDetails.Text, 9, 3))
        End If

        Dim P As Integer
        Call SetPortrait(PrintDocument1)

        ' OK is reset so that the copy loop depends only on the printer selection below.
        OK = True
        Pprint = 1
        ' The sender text decides the printer. "dialog" shows the print dialog, "batch-dlg" keeps
        ' the current printer, and anything else uses the default printer.
        If sender.ToString.Contains("dialog") Then
            Call PrintDialogShow(SkipDialog, PrintDocument1, PrintDialog1)
        ElseIf sender.ToString.Contains("batch-dlg") Then
            'Don't set default printer name
        Else
            Pset.PrinterSettings.PrinterName = GetDefaultPrinter()
        End If
        ' Zero copies means one copy, but a negative count prints nothing.
        If Pcopies = 0 Then Pcopies = 1
        If OK Then
            For P = 1 To Pcopies
                Call PrintTheJob(SkipDialog, PrintDocument1, PrintDialog1, Mid$(Flags, 4, 1), False)
            Next P
        End If
    End Sub

    Public Sub Output_Preview_Click(sender As Object, e As EventArgs) Handles Output_Preview.Click, Menu_Preview.Click, Ctx_Preview.Click
        'This is the code for the Print Preview button
        'Use Call CheckMarksForm to make sure that current status is updated (ReadOnly) before printing

        Call GetScoreValidity(SequenceNumber, PilotNumber) 'Set flags VpSheet, VpShtYN
        OK = True
        Call CheckMarksForm(sender, e)     'User is done with marks entry
        If OK = False Then Exit Sub
        If Not Tablet_Marks_Entry Then
            If IsUpdated Then 'current data has to be saved
                OK = True
                SaveTheFormData(sender, e)
                If OK = False Or NoPrint Then Exit Sub
            End If
        End If
        Call GetPilotMarks()      'Build the contents of PilotAllMarks()
        Call PenaltiesLabel() 'Set the penalty label text
        CheckDataToOutput() 'Check if there is any data to output:
        If Not OK Then Exit Sub

        If KeyText <> "Batch Print" Then
            ReDim PSelected(1)
            PSelected(1) = Val(Mid$(HdrStrip_PilotDetails.Text, 9, 3))
        End If

        Dim P As Integer
        Call SetPortrait(PrintDocument1)
        OK = True
        Pprint = 1

        Frm_PreviewSheet.PrintPrevCtrl.Document = PrintDocument1
        If Pcopies = 0 Then Pcopies = 1

        Try
            Frm_PreviewSheet.ShowDialog()
            Select Case PreviewToPrint
                Case "Default"
                    For P = 1 To Pcopies
                        Call PrintTheJob(SkipDialog, PrintDocument1, _
                                          PrintDialog1, "Y", True)
                    Next P
                Case "PrintDialog"
                    If OK Then
                        ' This path prints a single job using the settings from Pset, and Pcopies
                        ' is not used.
                        PrintDocument1.PrinterSettings = Pset.PrinterSettings
                        PrintDocument1.Print()
                    End If
                Case Else
                    'They'll do something else
            End Select

        Catch ex As Exception
            PreviewFail(ex)
        End Try
    End Sub

    Private Sub CheckDataToOutput()
        'If there's nothing to output, tell user, and set OK to False
        OK = True
        GetxSeqPilMrks(SequenceNumber, PilotNumber)     ' the marks lines now stored for this pilot
        ' An upper bound of 0 means there are no mark entries for this sequence and pilot.
        If UBound(SeqPilMrks) = 0 Then 'all marks are blank, NO mark entries for this Seq/Pilot
            Msg_Text = "Nothing to do ..."
            Msg_Text &= "¦" & "This marks sheet is empty, there is nothing to output!"
            Msg_BtnTxt = "O" : Msg_BtnDlg = "Y" : Msg_Type = "I"
            ShowMessage(Me)
            OK = False
        End If

    End Sub

    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        '	Sets the PrintDialog's Document property to the single document to be printed
        '	Set the AllowPrintToFile property to false, otherwise the print to file option is enabled and can cause errors (if not handled)
        '	Invokes a print dialog
        '	If user selects Print button, method executes. If user selects any other button, the BeginPrint event is cancelled.

        ReleaseCapture() 'To ensure the print dialog is shown on top

        ' The page count and the first pilot of PSelected are reset for each job.
        PageCount = 1
        Pprint = 1
        ' SkipDialog suppresses the dialog for one job only, and is cleared so that the next job
        ' shows it.
        If SkipDialog Then        'Hasn't been shown
            SkipDialog = False
        Else
            With PrintDialog1
                .AllowPrintToFile = False
                .Document = PrintDocument1
                ' Any answer but OK cancels the whole print job.
                If .ShowDialog() <> DialogResult.OK Then
                    e.Cancel = True
                End If
            End With
        End If

    End Sub
    Private Sub PrintDocument1_EndPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.EndPrint
        Frm_PreviewSheet.StartTimer()
    End Sub

End Class
