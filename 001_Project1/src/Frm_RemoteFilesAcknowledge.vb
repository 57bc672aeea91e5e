''' <summary>
''' Shows a transfer acknowledgement once the form is first displayed: it connects an FTP client,
''' sends the file named by Tx_Remote, then closes the connection. The shared OK flag is read after
''' connecting and again after sending. On success the form shows the sent label and closes itself
''' on a short timer; on failure it closes at once.
''' </summary>
Public Class Frm_RemoteFilesAcknowledge


    Friend Tx_Remote As String
    Dim Myftp As Limilabs.FTP.Client.Ftp

    Private Sub Frm_RemoteFilesAcknowledge_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Lab_NumSets.Text = Tnum
        Lab_Sent.Visible = False

        ' The work is deferred to Shown so that the form is visible before the blocking FTP calls
        ' run.
        AddHandler Me.Shown, AddressOf GetOnWithIt

    End Sub

    Private Sub GetOnWithIt(ByVal sender As Object, ByVal e As System.EventArgs)

        Application.DoEvents()
        Me.BringToFront()

        '**************************CONNECT trans
        Myftp = New Limilabs.FTP.Client.Ftp
        ConnectFtp(sender, e, Myftp)

        If Not OK Then  'user...stop trying
            MyftpClose(Myftp)
            Me.Close()
            Return
        End If

        TransmitCacheFile(Tx_Remote, Myftp)

        MyftpClose(Myftp)

        ' On failure the timer never starts, so the form is closed here directly.
        If OK Then
            Lab_Sent.Visible = True
            Application.DoEvents()
            DoSound("ting")
            Me.Timer1.Interval = 600
            ' The 600 ms delay leaves the sent label on screen before the tick handler closes the
            ' form.
            Me.Timer1.Start()
        Else
            Me.Close()
        End If
    End Sub


    Private Sub timer1_tick() Handles Timer1.Tick

        Me.Timer1.Stop()

        Me.Close()

    End Sub

    Private Sub Frm_RemoteFilesAcknowledge_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        RemoveHandler Me.Shown, AddressOf GetOnWithIt
    End Sub
End Class
