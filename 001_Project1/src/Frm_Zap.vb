' Checks network reachability on a background thread while a one-second timer limits how long the
' form stays open. The thread sets IsOnline from a ping and raises CloseNow, and the tick handler
' polls that flag.
Imports System.Threading
Public Class Frm_Zap
    Dim trd As Thread
    Friend IsOnline As Boolean
    Friend CloseNow As Boolean
    Friend CountSecs As Integer

    Private Sub Frm_Zap_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        trd = New Thread(New ThreadStart(AddressOf ThreadTask))
        trd.IsBackground = True
        trd.Start()
        CloseNow = False
        CountSecs = 0
        Timer_Close.Interval = 1000
        Timer_Close.Start()
    End Sub

    Private Sub Timer1_Close(sender As Object, e As EventArgs) Handles Timer_Close.Tick
        CountSecs += 1
        ' If the ping throws, CloseNow stays False, so only the tenth tick closes the form.
        If CountSecs = 10 Or CloseNow Then
            Timer_Close.Stop()
            Me.Close()
        End If
    End Sub

    Private Sub ThreadTask()
        Dim mail As New Module_ftp.Mail
        Try
            IsOnline = My.Computer.Network.Ping("www.google.com")
            CloseNow = True
        Catch
        End Try
    End Sub
End Class
