' Shows each sequence group as a green header row followed by one indented row per included
' sequence, and lets the user start a new group or pick one to edit. DisplaySeqGroups rebuilds the
' whole list from GrpSeqInfo and SeqDesc after GetxSeqGrps and SeqData run; it is called on load
' and again after each dialog closes. Header rows are told apart from sequence rows only by their
' Navy fore colour, which the click handler and the edit button both rely on to find a group's
' header. Make and Edit are always left in opposite states, with Gainsboro marking Edit as off.
Option Compare Binary
Option Explicit On
Option Strict On
Option Infer Off

Imports System.Drawing.Color
Imports System.Windows.Forms
Public Class Frm_FO_MixedLevListGroups

    Private Sub Frm_FO_MultiLister_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        LocateForm(Me, Xloc + 155, 70, (Yloc), 35)

        DisplaySeqGroups(sender, e)

    End Sub
    Sub DisplaySeqGroups(sender As Object, e As EventArgs)
        Dim n As Integer
        Dim gnum As Integer
        Dim snum As Integer
        Dim grpx As Integer
        Dim LVitm As ListViewItem
        Dim lnum As Integer
        Dim lstring As String

        Lab_NoneEstablished.Visible = False
        Btn_EditGroup.Enabled = False
        Btn_EditGroup.BackColor = Color.Gainsboro

        'Load the list view box.
        For n = LstV_FlyOrdGrps.Items.Count - 1 To 0 Step -1
            ' Removing from the last index down keeps the remaining indices valid while items are
            ' taken out.
            LstV_FlyOrdGrps.Items(n).Remove()
        Next

        GetxSeqGrps()
        ' grpx tracks the list index of the row most recently added, so colours can be set by
        ' index; this holds only because the list was emptied above.
        grpx = 0
        SeqData()

        'For seq group = 1 to last seq group
        For gnum = 1 To UBound(GrpSeqInfo)
            lstring = CStr(gnum)
            ' Single-digit numbers are padded to width three, so 7 shows as "  7".
            If gnum < 10 Then lstring = lstring.PadLeft(3)
            LVitm = LstV_FlyOrdGrps.Items.Add(lstring)
            LVitm.SubItems.Add("●")
            LVitm.SubItems.Add(GrpSeqInfo(gnum, 1))
            OK = False
            ' Field 4 is read as three-character numbers, and the column shows Yes if any of them
            ' lies outside 500 to 699. For example, "512601" gives No, while "512701" gives Yes
            ' because of 701. An empty field gives No.
            For snum = 1 To Len(GrpSeqInfo(gnum, 4)) Step 3
                lnum = CInt(Val(Mid(GrpSeqInfo(gnum, 4), snum, 3)))
                If lnum < 500 Or lnum > 699 Then
                    OK = True
                    Exit For
                End If
            Next snum
            If OK = True Then
                LVitm.SubItems.Add("Yes")
            Else
                LVitm.SubItems.Add("No")
            End If
            LstV_FlyOrdGrps.Items.Item(grpx).ForeColor = Color.Navy
            LstV_FlyOrdGrps.Items.Item(grpx).BackColor = Color.PaleGreen
            snum = 1
            OK = False

            ' Each "Y" in field 2 marks an included sequence, and its position is the sequence
            ' number used to index SeqDesc, so "NYNY" adds sequences 2 and 4. The loop ends when
            ' no Y remains, or once a match at position 48 or later has been added.
            Do
                ' ----------- Search along Group extract string for included sequences.
                lnum = InStr(snum, GrpSeqInfo(gnum, 2), "Y")
                If lnum > 0 Then
                    grpx += 1
                    LVitm = LstV_FlyOrdGrps.Items.Add("└►")
                    LVitm.SubItems.Add(CStr(lnum))
                    LVitm.SubItems.Add(Strings.Left(SeqDesc(2, lnum), 3) & " - " & SeqDesc(0, lnum))
                    LstV_FlyOrdGrps.Items.Item(grpx).ForeColor = Color.DarkBlue
                    LVitm.SubItems.Add(" ")     ' Blank where '?' would be.
                    OK = True
                Else
                    Exit Do
                End If
                snum = lnum + 1
            Loop Until snum > 48

            ' Steps past the group's last row so grpx indexes the next header row.
            grpx += 1

        Next gnum

        Btn_MakeGroup.Enabled = True
        Btn_EditGroup.Enabled = False
        Btn_EditGroup.BackColor = Color.Gainsboro

        Btn_ClearAll.Enabled = False

    End Sub

    ''' <summary>
    ''' Opens the selection dialog with group number 0 rather than an existing group number.
    ''' Afterwards it clears the selection and rebuilds the list so any changes made in the modal
    ''' dialog appear.
    ''' </summary>
    Private Sub Btn_EstablishGroups_Click(sender As Object, e As EventArgs) Handles Btn_MakeGroup.Click

        Frm_FO_MixedLevSelectSeqs.Xloc1 = Me.Location.X
        Frm_FO_MixedLevSelectSeqs.Yloc1 = Me.Location.Y
        Frm_FO_MixedLevSelectSeqs.GrpNoToEdit = 0

        Frm_FO_MixedLevSelectSeqs.ShowDialog()
        Btn_ClearAll_Click(sender, e)

        DisplaySeqGroups(sender, e)

    End Sub

    Private Sub Btn_EditGroup_Click(sender As Object, e As EventArgs) Handles Btn_EditGroup.Click

        Dim SeleList As ListView.SelectedIndexCollection
        Frm_FO_MixedLevSelectSeqs.Xloc1 = Me.Location.X
        Frm_FO_MixedLevSelectSeqs.Yloc1 = Me.Location.Y

        SeleList = LstV_FlyOrdGrps.SelectedIndices
        If SeleList.Count = 0 Then Exit Sub
        Dim r As Integer = SeleList.Item(0)
        ' Walks up from the first selected row to the nearest Navy header row; the r > 0 check
        ' stops the walk at the top row.
        Do While r > 0 AndAlso LstV_FlyOrdGrps.Items(r).ForeColor <> Color.Navy
            r -= 1
        Loop

        ' Row r is the group's header row, whose text is the padded group number.
        ' Val skips leading spaces, so "  7" gives 7.
        Frm_FO_MixedLevSelectSeqs.GrpNoToEdit = CInt(Val(LstV_FlyOrdGrps.Items(r).Text))
        Frm_FO_MixedLevSelectSeqs.ShowDialog()
        Btn_ClearAll_Click(sender, e)

        DisplaySeqGroups(sender, e)

    End Sub

    ''' <summary>
    ''' Deselects every row and returns the buttons to the state DisplaySeqGroups leaves them in.
    ''' </summary>
    Private Sub Btn_ClearAll_Click(sender As Object, e As EventArgs) Handles Btn_ClearAll.Click
        Dim x As Integer

        For x = 0 To LstV_FlyOrdGrps.Items.Count - 1
            LstV_FlyOrdGrps.Items(x).Selected = False
        Next

        Btn_ClearAll.Enabled = False
        Btn_EditGroup.Enabled = False
        Btn_EditGroup.BackColor = Color.Gainsboro
        Btn_MakeGroup.Enabled = True

    End Sub
    ''' <summary>
    ''' Runs on Click despite its name. A selected sequence row is swapped for its group's header
    ''' row, so Edit always starts from a header. The first selected header found ends the scan.
    ''' </summary>
    Private Sub LstV_FlyOrdGrps_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LstV_FlyOrdGrps.Click
        Dim x, y As Integer
        Dim FoundGroup As Boolean = False

        If LstV_FlyOrdGrps.Items.Count = 0 Then Exit Sub

        Btn_EditGroup.Enabled = False
        Btn_EditGroup.BackColor = Color.Gainsboro

        Btn_ClearAll.Enabled = True

        For x = 0 To LstV_FlyOrdGrps.Items.Count - 1
            If LstV_FlyOrdGrps.Items(x).Selected Then
                If LstV_FlyOrdGrps.Items(x).ForeColor = Color.Navy Then
                    FoundGroup = True
                    Exit For
                ElseIf LstV_FlyOrdGrps.Items(x).ForeColor <> Color.Navy Then

                    LstV_FlyOrdGrps.Items(x).Selected = False    ' Fix the wrong selection.

                    For y = x To 0 Step -1    'Back up to the top of the Group.
                        If LstV_FlyOrdGrps.Items(y).ForeColor = Color.Navy Then
                            LstV_FlyOrdGrps.Items(y).Selected = True
                            FoundGroup = True
                            Exit For
                        End If
                    Next
                End If
            End If
        Next

        If FoundGroup Then
            Btn_EditGroup.Enabled = True
            Btn_EditGroup.BackColor = Color.RoyalBlue

            Btn_MakeGroup.Enabled = False
        Else
            Btn_EditGroup.Enabled = False
            Btn_EditGroup.BackColor = Color.Gainsboro

            Btn_MakeGroup.Enabled = True

        End If

    End Sub

    Private Sub Btn_CloseForm_Click(sender As Object, e As EventArgs) Handles Btn_CloseForm.Click
        Me.Close()
        Exit Sub
    End Sub

    Private Sub AnyTime_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles MyBase.KeyDown
        ' HandleKeyDownResponse maps the key to a response string; only "Help!" is acted on,
        ' opening the help page named after this form.
        Select Case HandleKeyDownResponse(sender, e)
            Case "Help!"
                ShowHelpPage(Me.Name.ToString)
        End Select

        Exit Sub

    End Sub

    Private Sub HelpSystem_Click(sender As Object, e As EventArgs) Handles Pbx_Help.Click
        ShowHelpPage(Me.Name.ToString)

    End Sub

End Class
