Imports Limilabs.FTP.Client

''' <summary>
''' Enters the marks packages the remote tablets return: files named &lt;tablet hash&gt;_in_*.txt
''' on the tablet server (or in the local network folder), holding &lt;marks_SSpPPPJrr&gt; lines as
''' the contest file stores them. Checked packages are fetched into the package cache and their
''' lines put into the contest file; the names of entered packages are kept in tablet_entered.
''' </summary>
Public Class Frm_RemoteFilesMarksEnter

    ''' <summary>
    ''' Shared by ListPackages and Btn_Enter_Click: each makes a new Ftp, connects it and closes it
    ''' through MyftpClose, also when an exception is caught.
    ''' </summary>
    Private Myftp As Ftp

    Private Sub Frm_RemoteFilesMarksEnter_Load(sender As Object, e As EventArgs) Handles Me.Load
        LocateForm(Me, Xloc, 70, Yloc, 35)
        GetTabletRTSdata()
        ' If the tablet settings call leaves OK false, the form closes before the list is set up.
        If Not OK Then Me.Close() : Exit Sub
        Lab_Entered.Text = ""
        SetTheHeaderStripColours(Me)
    End Sub

    ''' <summary>
    ''' The list is filled on Shown, after Load has finished and the form is on screen.
    ''' </summary>
    Private Sub Frm_RemoteFilesMarksEnter_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ListPackages(sender, e)
    End Sub

    Private Sub ListPackages(sender As Object, e As EventArgs) Handles Btn_Refresh.Click, Rad_ShowAll.Click, Rad_ShowNew.Click
        ' The names of entered packages, each followed by ";", so a name is tested with
        ' Contains(name & ";").
        Dim Entered As String = CStr(GetX("tablet_entered"))
        Dim Found As New List(Of String())
        LstV_Packages.Items.Clear()
        Try
            ' An ftp_type of "f", in either case, lists the FTP server's folder; any other value
            ' reads the tablet_localnet folder.
            If LCase(ftp_type) = "f" Then
                Myftp = New Ftp
                ConnectFtp(sender, e, Myftp)
                If Not OK Then MyftpClose(Myftp) : Exit Sub
                For Each It As FtpItem In Myftp.GetList()
                    ' Only files are kept, each as name, modify date as "dd MMM HH:mm" and size
                    ' with thousands separators.
                    If It.IsFile Then Found.Add({It.Name, Format(It.ModifyDate, "dd MMM HH:mm"), Format(It.Size, "###,##0")})
                Next
                MyftpClose(Myftp)
            Else
                For Each Fi As System.IO.FileInfo In New System.IO.DirectoryInfo(tablet_localnet).GetFiles()
                    Found.Add({Fi.Name, Format(Fi.LastWriteTime, "dd MMM HH:mm"), Format(Fi.Length, "###,##0")})
                Next
            End If
        Catch ex As Exception
            MyftpClose(Myftp)
            Msg_Text = "Remote files access failure ...¦" & ex.Message
            Msg_BtnTxt = "O" : Msg_BtnDlg = "Y" : Msg_Type = "I" : ShowMessage(Me)
            Exit Sub
        End Try
        For Each F As String() In Found
            ' Only this tablet's return packages are listed; "Show new" hides entered ones, while
            ' "Show all" shows them in grey.
            If Not F(0).StartsWith(tablet_hash & "_in_") Then Continue For
            If Rad_ShowNew.Checked And Entered.Contains(F(0) & ";") Then Continue For
            Dim LvItem As ListViewItem = LstV_Packages.Items.Add(F(0))
            LvItem.SubItems.Add(F(1)) : LvItem.SubItems.Add(F(2))
            If Entered.Contains(F(0) & ";") Then LvItem.ForeColor = Color.Gray
        Next
    End Sub

    ''' <summary>Puts each &lt;marks_...&gt; line of Package into the contest file; returns how many.</summary>
    Friend Function EnterPackage(ByVal Package As String) As Integer
        Dim Tok As String
        Dim Cnt As Integer
        ' Removing CR first lets CRLF and LF files split into the same lines.
        For Each Ln As String In Split(Package.Replace(vbCr, ""), vbLf)
            If Ln.StartsWith("<marks_") And InStr(Ln, ">") > 0 Then
                ' The key is the text between "<" and the first ">". For example, "<marks_X>abc"
                ' has ">" at 9, giving key Mid(Ln, 2, 7) = "marks_X" and value Mid(Ln, 10) =
                ' "abc".
                Tok = Mid(Ln, 2, InStr(Ln, ">") - 2)
                PutX(Tok, Mid(Ln, InStr(Ln, ">") + 1))
                Cnt += 1
            End If
        Next
        Return Cnt
    End Function

    Private Sub Btn_Enter_Click(sender As Object, e As EventArgs) Handles Btn_Enter.Click
        Dim Local As String
        Dim Lines, Packs As Integer
        If LstV_Packages.CheckedItems.Count = 0 Then Exit Sub
        Try
            If LCase(ftp_type) = "f" Then
                Myftp = New Ftp
                ConnectFtp(sender, e, Myftp)
                If Not OK Then MyftpClose(Myftp) : Exit Sub
            End If
            For Each LvItem As ListViewItem In LstV_Packages.CheckedItems
                ' Each package is fetched into the cache first, and its lines are always read from
                ' that local copy.
                Local = tablet_cache & "/" & LvItem.Text
                If LCase(ftp_type) = "f" Then
                    Myftp.Download(LvItem.Text, Local)
                Else
                    My.Computer.FileSystem.CopyFile(tablet_localnet & "/" & LvItem.Text, Local, True)
                End If
                Lines += EnterPackage(System.IO.File.ReadAllText(Local))
                Packs += 1
                ' A name is added only once, but entering the same package again puts its lines in
                ' again.
                If Not CStr(GetX("tablet_entered")).Contains(LvItem.Text & ";") Then PutX("tablet_entered", CStr(GetX("tablet_entered")) & LvItem.Text & ";")
            Next
            If LCase(ftp_type) = "f" Then MyftpClose(Myftp)
        Catch ex As Exception
            ' An exception stops the remaining packages; those already entered are still saved,
            ' counted and relisted by the lines after End Try.
            MyftpClose(Myftp)
            Msg_Text = "Remote files access failure ...¦" & ex.Message
            Msg_BtnTxt = "O" : Msg_BtnDlg = "Y" : Msg_Type = "I" : ShowMessage(Me)
        End Try
        ' Runs whether or not the loop failed.
        SaveCtxFile()
        Lab_Entered.Text = Packs & " package(s), " & Lines & " marks line(s) entered"
        DoSound("ting")
        ' Relisting greys out or hides the packages just entered.
        ListPackages(sender, e)
    End Sub

    Private Sub Pbx_Help_Click(sender As Object, e As EventArgs) Handles Pbx_Help.Click
        ' Set to just right of this form's right edge and at its top before the help form opens.
        Xinf = Me.Left + Me.Width + 5
        Yinf = Me.Top
        Frm_InfoRemoteFilesRetHandler.Show()
    End Sub

    Private Sub Frm_RemoteFilesMarksEnter_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Closing this form also closes its help form.
        Frm_InfoRemoteFilesRetHandler.Close()
    End Sub

End Class
