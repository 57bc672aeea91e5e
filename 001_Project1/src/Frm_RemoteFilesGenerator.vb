Imports Limilabs.FTP.Client

''' <summary>
''' Sends the remote tablets their data packages: one text file per checked sequence, named
''' &lt;tablet hash&gt;_out_seqNN.txt, holding the contest file lines of that sequence, of its
''' pilots in flying order and of the judges. Each is made in the package cache and handed to
''' Frm_RemoteFilesAcknowledge, which sends it to the server (or the local network folder) set up
''' in Frm_RemoteFilesServerSetup.
''' </summary>
Public Class Frm_RemoteFilesGenerator

    Private Sub Frm_RemoteFilesGenerator_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim Sq As String
        Dim Fo As String
        Dim LvItem As ListViewItem

        LocateForm(Me, Xloc, 70, Yloc, 35)
        GetTabletRTSdata()
        If Not OK Then Me.Close() : Exit Sub

        LstV_Seqs.Items.Clear()
        For n As Integer = 1 To 99
            Sq = CStr(n).PadLeft(2, "0"c)
            If CStr(GetX("seq" & Sq & "_title")) = "" Then Continue For
            Fo = Trim(CStr(GetX("seq" & Sq & "_flyorder")))
            LvItem = LstV_Seqs.Items.Add(Sq)
            LvItem.SubItems.Add(CStr(GetX("seq" & Sq & "_title")))
            LvItem.SubItems.Add(CStr(Len(Fo) \ 3))
        Next
        Lab_Sent.Text = ""
        SetTheHeaderStripColours(Me)
    End Sub

    ''' <summary>The package of sequence Sq: the hash line, then its own, its pilots' and the judges' lines.</summary>
    Friend Function MakePackage(ByVal Sq As String) As String
        Dim Pk As New System.Text.StringBuilder
        Dim Fo As String = Trim(CStr(GetX("seq" & Sq & "_flyorder")))
        Dim Pilots As New List(Of String)
        Dim Pn As Integer

        For k As Integer = 1 To Len(Fo) \ 3
            ' Fly-order codes over 700 are warm-up pilots, 501 to 700 are not pilots.
            Pn = CInt(Val(Mid(Fo, 3 * k - 2, 3)))
            If Pn > 700 Then Pn -= 700
            If Pn > 0 And Pn <= 500 Then Pilots.Add("<pilot" & CStr(Pn).PadLeft(3, "0"c) & "_")
        Next
        Pk.Append("<tablet_hashcode>" & tablet_hash & vbCrLf)
        For Each Ln As String In Split(DraratiaCtx, vbCrLf)
            If Ln.StartsWith("<seq" & Sq & "_") Or Ln.StartsWith("<judge") Or Ln.StartsWith("<admin_") Then
                Pk.Append(Ln & vbCrLf)
            ElseIf Ln.StartsWith("<pilot") AndAlso Pilots.Contains(Strings.Left(Ln, 10)) Then
                Pk.Append(Ln & vbCrLf)
            End If
        Next
        Return Pk.ToString
    End Function

    Private Sub Btn_Send_Click(sender As Object, e As EventArgs) Handles Btn_Send.Click
        Dim Fname As String
        Dim Sent As Integer

        For Each LvItem As ListViewItem In LstV_Seqs.CheckedItems
            Fname = tablet_hash & "_out_seq" & LvItem.Text & ".txt"
            System.IO.File.WriteAllText(tablet_cache & "/" & Fname, MakePackage(LvItem.Text))
            Frm_RemoteFilesAcknowledge.Tx_Remote = Fname
            Tnum = LstV_Seqs.CheckedItems.Count
            Frm_RemoteFilesAcknowledge.ShowDialog()
            If Not OK Then Exit For
            Sent += 1
        Next
        Lab_Sent.Text = Sent & " package(s) sent"
    End Sub

    Private Sub Pbx_Help_Click(sender As Object, e As EventArgs) Handles Pbx_Help.Click
        Xinf = Me.Left + Me.Width + 5
        Yinf = Me.Top
        Frm_InfoRemoteTabletPackages.Show()
    End Sub

    Private Sub Frm_RemoteFilesGenerator_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Frm_InfoRemoteTabletPackages.Close()
    End Sub

End Class
