Public Class Frm_WebIndexAutoAdd

    Friend LV_item As ListViewItem
    Friend Flines As Integer
    Private Sub Frm_WebIndexAutoList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim MidRepTitle As Boolean = True

        ' Initialise the form placement

        LocateForm(Me, Xloc, 125, Yloc, 255)
        Xloc = Xloc - 125
        Yloc = Yloc - 255

        ' Remove any items in the listview from a previous instantiation of the form
        Do While Lstv_RsltReps.Items.Count > 0
            Lstv_RsltReps.Items(0).Remove()
        Loop

        Lstv_RsltReps.ForeColor = Color.MediumBlue
        ' then populate the listbox with each ctx file entry - they must start with 'report'
        Lstv_RsltReps.BeginUpdate()
        ' With no sorter, rows keep their report number order.
        Lstv_RsltReps.ListViewItemSorter = Nothing
        Dim Num As Integer = 1
        Dim SeqTxt As String
        Do

            'form a listbox entry from the js_retreive details
            Dim RepSeqL As String = ""
            ' The seqs part of the page name this form gives the report, e.g. "seq01seq02"
            Dim RepSeqF As String = ""

            ' set a checking variable to filter the reports which already exist
            ' in the Web Index page
            Dim RefExists As Boolean = False

            Dim RetrRef As String = "report" & CStr(Num).PadLeft(3, "0"c) & "_"
            Dim RetrTest As String = ""
            Dim LnPntr As Integer
            Dim Item As Integer

            Dim RNo As String
            Dim RT As String
            Dim SQ As String

            RetrTest = CStr(GetX(RetrRef + "title"))
            ' Reports are read as report001, report002, ... and the first number without a title
            ' ends the list, so a gap hides every later report.
            If RetrTest = "" Then
                Exit Do
            End If

            ' derive the report number and title
            RNo = " " & CStr(Num).PadLeft(3, "0"c)
            RT = RetrTest
            ' assemble the RepSeqL(ines) from the "report" & n & "_seqs" entries in the Results.ini file
            RetrTest = CStr(GetX(RetrRef + "seqs"))

            ' derive the sequences and construct the filename to match that in the ctx (htm file) 
            LnPntr = 0
            If Len(Trim(RetrTest)) > 0 Then
                Dim Ln As Integer = Len(RetrTest)
                ' The seqs entry holds two-character sequence codes run together, e.g. "0103"
                ' gives " 01, 03". After the loop LnPntr is 3 for exactly one code, or stays 0
                ' when the entry is blank.
                For LnPntr = 1 To Ln Step 2
                    SeqTxt = Mid(RetrTest, LnPntr, 2)
                    RepSeqL = RepSeqL & " " & SeqTxt & ","
                    RepSeqF &= "seq" & SeqTxt
                Next
                ' trim off the comma at the end of RepSeqL
                RepSeqL = Microsoft.VisualBasic.Left(RepSeqL, Len(RepSeqL) - 1)
            End If

            ' create the text for the results sequences
            If LnPntr = 3 Then
                RetrTest = "Sequence   "
            Else
                RetrTest = "Sequences "
            End If

            SQ = RetrTest & RepSeqL

            ' A report with no seqs entry is not listed, but Num still advances.
            If LnPntr > 0 Then
                'check if the report is already included in the index page
                For Item = 0 To Frm_WebIndexPage.LstV_IndexItems.Items.Count - 1

                    ' Rows marked "└►" are file link rows. For a local file, the three characters
                    ' after its last "R" are taken as the report number.
                    If Frm_WebIndexPage.LstV_IndexItems.Items(Item).SubItems(1).Text = "└►" Then
                        RetrRef = Frm_WebIndexPage.LstV_IndexItems.Items(Item).Text
                        If Not RetrRef.StartsWith("http") Then
                            'this is a report link 
                            ' A link to the page added for this report (results_seq01.htm) is a match
                            If Mid(RetrRef, LastSlash(RetrRef) + 1) = "results_" & RepSeqF & ".htm" Then RefExists = True : Exit For
                            LnPntr = InStrRev(RetrRef, "R")
                            RetrRef = Mid(RetrRef, LnPntr + 1, 3)
                            If RetrRef = CStr(Num).PadLeft(3, "0"c) Then
                                ' we found a match in report number
                                RefExists = True
                                Exit For
                            End If
                        End If
                    End If
                Next

                LV_item = Lstv_RsltReps.Items.Add(RNo)
                LV_item.SubItems.Add(RT)
                LV_item.SubItems.Add(SQ)
                If RefExists = MidRepTitle Then
                    LV_item.ForeColor = Color.DimGray
                Else
                    LV_item.ForeColor = Color.MediumBlue
                End If
            End If

            Num = Num + 1
        Loop
        Lab_WebStoreFolder.Text = Frm_WebIndexPage.Lab_WebStoreFolder.Text

        Lstv_RsltReps.EndUpdate()
        Timer1.Interval = 100
        OK = False
    End Sub

    Private Sub ListViewItemChecked() Handles Lstv_RsltReps.ItemChecked
        ' The 100 ms timer collects many check changes, such as from Check all, into a single
        ' button update.
        Timer1.Start()
    End Sub

    Private Sub ListViewItemSelected() Handles Lstv_RsltReps.ItemSelectionChanged
        Dim Toggle As Boolean = True
        If Lstv_RsltReps.SelectedItems.Count > 0 Then
            Dim sel As ListView.SelectedIndexCollection = Lstv_RsltReps.SelectedIndices
            If Lstv_RsltReps.Items(sel(0)).Checked = Toggle Then
                ' when the user attempts to check an item flagged as already in the index page
                ' remove the check.
                Lstv_RsltReps.Items(sel(0)).Checked = False
            Else
                If Lstv_RsltReps.Items(sel(0)).ForeColor <> Color.DimGray Then
                    Lstv_RsltReps.Items(sel(0)).Checked = True
                End If
            End If
        End If
        Timer1.Start()
    End Sub

    Private Sub SetBtnState() Handles Timer1.Tick
        ' used to b/g check the state of the check box to ensure display matches actual on change
        Timer1.Stop()
        ' The button stays enabled only while at least one report is checked.
        Btn_AddReports.Enabled = False
        Dim I As Integer
        For I = 0 To Lstv_RsltReps.Items.Count - 1
            ' Clearing the selection lets the next click on the same row raise
            ' ItemSelectionChanged again.
            Lstv_RsltReps.Items(I).Selected = False
            If Lstv_RsltReps.Items(I).Checked Then
                Btn_AddReports.Enabled = True
            End If
        Next
    End Sub

    Private Sub Btn_CheckAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_CheckAll.Click
        Dim I As Integer
        For I = 0 To Lstv_RsltReps.Items.Count - 1
            Lstv_RsltReps.Items(I).Checked = True
        Next
    End Sub

    Private Sub Btn_ClearAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_ClearAll.Click
        Dim I As Integer
        For I = 0 To Lstv_RsltReps.Items.Count - 1
            Lstv_RsltReps.Items(I).Checked = False
        Next
    End Sub

    Private Sub Btn_AddReports_Click(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles Btn_AddReports.Click
        OK = False
        ' because the report Number may not follow the results sequence 
        ' the number has to be resequenced after the new imports 
        Dim Upd As Integer
        Dim Number As Integer
        Dim Report As String
        Dim Seqs As String

        For Upd = 0 To Lstv_RsltReps.Items.Count - 1
            If Lstv_RsltReps.Items(Upd).Checked = True Then
                Report = Lstv_RsltReps.Items(Upd).SubItems(1).Text
                Seqs = Lstv_RsltReps.Items(Upd).SubItems(2).Text
                Seqs = Seqs.Replace("Sequence    ", "")
                Seqs = Seqs.Replace("Sequences  ", "")
                If Len(Seqs) = 2 Then
                    ' we only have a single sequence to work with
                    Seqs = "results_seq" & Seqs
                Else
                    ' Rebuilt from the original text, e.g. "Sequences  01, 03" gives
                    ' "results_seq01seq03".
                    Seqs = "results_" & Trim(Lstv_RsltReps.Items(Upd).SubItems(2).Text)
                    Seqs = Seqs.Replace("Sequences ", "")
                    Seqs = Seqs.Replace(",", "")
                    Seqs = Seqs.Replace(" ", "seq")
                End If

                ' Each report adds two rows. The blue title row is the one renumbered below, and
                ' the green "└►" row holds the htm file name.
                LV_item = Frm_WebIndexPage.LstV_IndexItems.Items.Add(Report)
                LV_item.SubItems.Add(" ")
                LV_item.ForeColor = Color.MediumBlue
                ' construct the html file name from the reports included in the html file
                LV_item = Frm_WebIndexPage.LstV_IndexItems.Items.Add(Seqs & ".htm")
                LV_item.SubItems.Add("└►")
                LV_item.ForeColor = Color.DarkGreen

                Frm_WebIndexPage.IsUpdated = True
                ' OK ends True only when at least one report was added.
                OK = True
            End If
        Next
        'now resequence the report numbers.
        If OK Then
            Number = 1
            ' After an add, the last row is always a green file row, so stopping one short skips
            ' nothing that needs a number.
            For Upd = 0 To Frm_WebIndexPage.LstV_IndexItems.Items.Count - 2
                If Frm_WebIndexPage.LstV_IndexItems.Items(Upd).ForeColor = Color.MediumBlue Then
                    'change the number if the report is a reference and not empty or some other irrelevancy
                    Frm_WebIndexPage.LstV_IndexItems.Items(Upd).SubItems(1).Text = CStr(Number)
                    Number = Number + 1
                End If
            Next
        End If

        Me.Close()

    End Sub

End Class
