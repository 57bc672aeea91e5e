Imports Limilabs.FTP.Client

Public Class Frm_RemoteFilesResultsCSV
    Private Myftp As Ftp

    Private Sub Frm_RemotePostODF_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim RepSrc As String = ""

        LocateForm(Me, Xloc, 70, Yloc, 35)
        LoadCtxFile()
        If ReportsComboBuild(Combo_Reports) = 0 Then
            NoResultsReportsMsg()
            Me.Close()
        Else
            DoFlagSettings()
            ' This runs after DoFlagSettings, so the stored sort flag is written back and the list
            ' is rebuilt in that order. Combo_Reports must have an item selected by now, or
            ' SelectedItem.ToString throws.
            Rad_RepSortNum_click(sender, e)
            Txt_RtsDelimeter.Text = GetX("tablet_delimiter")
            GetFiledRTSdata(RepSrc)
            If Not OK Then
                ShowFtpErrorMsg()
                Me.Close()
            Else
                Lab_Source.Text = RepSrc
                Lab_FileSent.Text = "Standing by ..."
            End If
        End If
    End Sub

    Private Sub DoFlagSettings()
        'get org results table header flags
        'arguments 30,31,32,33,34
        GetxFlags()

        ' Character 31 of Flags holds the report sort: "2" means alphabetical, anything else means
        ' numeric.
        If Mid$(Flags, 31, 1) = "2" Then
            Rad_RepSortAlph.Checked = True
        Else
            Rad_RepSortNum.Checked = True
        End If
    End Sub


    Private Sub Frm_RemoteFilesResultsCSV_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        'check the filetext delimiter textbox is not empty
        If Trim$(Txt_RtsDelimeter.Text) = "" Then
            'error msg ... Bad number for delimited text RTS output file
            Msg_Text = "Textfile delimiter ..."
            Msg_Text &= "¦The RTS text-file delimiter ASCII reference is unusable,"
            Msg_Text &= "¦so the default semi-colon chr(59) will be used."
            Msg_Text &= "¦¦You can still edit/change the delimiter if necessary."
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            ShowMessage(Me)

            ' This stores the fallback and sets RTsep to Chr(59), a semicolon.
            PutX("admin_rtsdelimiter", "059")
            Txt_RtsDelimeter.Text = "059"
            RTsep = Chr(Val(Txt_RtsDelimeter.Text))
        End If

    End Sub


    ''' <summary>
    ''' Together with MaxLength 3, this lets only digits and BackSpace be typed, so the box holds an
    ''' ASCII number from 0 to 999.
    ''' </summary>
    Private Sub Txt_RtsDelimeter_TextChanged(sender As Object, e As KeyPressEventArgs) Handles Txt_RtsDelimeter.KeyPress
        'Allow BackSpace and digits '0' to '9'
        If Not (Asc(e.KeyChar) = 8) Then
            If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub Rad_RepSortNum_click(sender As Object, e As EventArgs) Handles Rad_RepSortNum.Click, Rad_RepSortAlph.Click
        Dim rst As String
        ' Item text carries the report number in characters 4-5 and the title from character 7.
        rst = Mid$(Combo_Reports.SelectedItem.ToString, 4, 2)
        'get org results table header flags
        'arguments 30,31,32,33,34
        GetxFlags()

        If Rad_RepSortNum.Checked Then
            Mid$(Flags, 31, 1) = "1"
        Else
            Mid$(Flags, 31, 1) = "2"
        End If
        PutxFlags()

        ReportsComboBuild(Combo_Reports)
        ReportsComboSort(Combo_Reports, Rad_RepSortNum)
        ' The report chosen before the rebuild stays selected.
        For i As Integer = 0 To Combo_Reports.Items.Count - 1
            If Mid$(Combo_Reports.Items(i).ToString, 4, 2) = rst Then Combo_Reports.SelectedIndex = i
        Next
    End Sub

    Private Sub Btn_ReviewServerFiles_Click(sender As Object, e As EventArgs) Handles Btn_ReviewServerFiles.Click
        Xinf = Me.Left + Me.Width + 5
        Yinf = Me.Top - 5
        ' If the explorer would pass the screen's right edge, it is placed left of this form, e.g.
        ' Left 100, Width 357 gives Xinf 462.
        If Xinf + Frm_RemoteFilesExplorer.Width > LCD.Width Then Xinf = Me.Left - Frm_RemoteFilesExplorer.Width - 15
        Frm_RemoteFilesExplorer.Show()
    End Sub

    Private Sub Frm_RemoteFilesResultsODF_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Closing this dialog also closes the explorer.
        Frm_RemoteFilesExplorer.Close()
    End Sub

    Private Sub Btn_Output_Click(sender As Object, e As EventArgs) Handles Btn_Output.Click
        'check for text delimiter change
        Dim delmi = Format(Val(Txt_RtsDelimeter.Text), "000")

        PutX("tablet_delimiter", delmi)
        RTsep = Chr(Val(Txt_RtsDelimeter.Text))

        'create the name of the report
        RepNameDef = Trim$(Mid$(Combo_Reports.SelectedItem.ToString, 7, 50))
        FixBadChrs(RepNameDef, False, True, False)

        'delete any extant output files
        Dim RepLoc = DirWork & "/" & RepNameDef & ".csv"
        ' This name must match the one passed to TransmitCacheFile, or the upload looks for a
        ' different file.
        Dim RepDest = tablet_cache & "/" & tablet_hash & "_out_results_" & RepNameDef & ".csv"

        ' A locked old file stops here, before any report is built or sent.
        If My.Computer.FileSystem.FileExists(RepLoc) Then
            Try
                My.Computer.FileSystem.DeleteFile(RepLoc)
            Catch ex As Exception
                Msg_Text = "File problem ..."
                Msg_Text &= "¦Can't delete the existing file:"
                Msg_Text &= "¦" & Invts & RepLoc & Invts
                Msg_Text &= "¦It may  be open in another application. Please resolve the problem and try again."
                Msg_BtnTxt = "O"
                Msg_BtnDlg = "Y"
                Msg_Type = "C"
                ShowMessage(Me)
                Return
            End Try
        End If

        ReportNmbr = Val(Mid$(Combo_Reports.SelectedItem.ToString, 4, 2))

        'collect data and create a csv results file
        'Sort, arrangement & selection variables depend on report flags and number
        'Other variables provide headings & titles
        GetSeqDtls(ReportNmbr)
        Frm_ResultsReportPrint.MakeTextResultsReport(RepLoc, "R")

        Try
            ' when finished .. create a cache copy of the task file with appropriate name
            ' transmitter can then do its thang
            My.Computer.FileSystem.CopyFile(RepLoc, RepDest, True)

            'initiate FTP
            Myftp = New Ftp
            ' ConnectFtp reports failure through OK; the connection is closed even then.
            ConnectFtp(sender, e, Myftp)
            If Not OK Then
                MyftpClose(Myftp)
                Exit Sub
            End If

            'transmit the file
            TransmitCacheFile(tablet_hash & "_out_results_" & RepNameDef & ".csv", Myftp)

            'close the ftp process
            MyftpClose(Myftp)

            Lab_FileSent.Text = "The Results file has been created and delivered"

            'set off a timer to clear the timer label after a predetermined interval
            Timer_FileSent.Interval = 2000
            ' After 2000 ms the Tick handler stops the timer and resets the label, so each send
            ' shows the message once.
            Timer_FileSent.Start()

            DoSound("ting")

        Catch ex As Exception
            Msg_Text = "File problem ..."
            Msg_Text &= "¦Can't handle the file:"
            Msg_Text &= "¦" & Invts & RepLoc & Invts
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "C"
            ShowMessage(Me)
        End Try
    End Sub

    Private Sub Label_FileSent() Handles Timer_FileSent.Tick
        'clear it down
        Timer_FileSent.Stop()
        Lab_FileSent.Text = "Standing by ..."
    End Sub
End Class
