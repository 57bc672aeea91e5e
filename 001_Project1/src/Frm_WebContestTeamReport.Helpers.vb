' Checks, and on request creates, the web store folder, and holds small form helpers: three timer
' handlers that each hide a message panel, and a routine that shades every other HTML table row.
' CheckWebStoreFolder reports failure only through the shared Calc_Abort flag, so callers must
' read it after the call. AltLineColour flips its ByRef flag on each call, so rows alternate only
' when the same Boolean is passed for every row in turn.
Partial Public Class Frm_WebContestTeamReport
    Inherits System.Windows.Forms.Form

    Private Sub CheckWebStoreFolder()

        ' Reset first so an abort from an earlier check does not block this one.
        Calc_Abort = False
        If Trim(WebStoreFolder) = "" Then
            Msg_Text = "Target Web Store Folder blank ..."
            Msg_Text = Msg_Text & "¦Please Set a suitable Web Store Folder first."
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            ShowMessage(Me)
            Calc_Abort = True
            Exit Sub
        End If
        If My.Computer.FileSystem.DirectoryExists(WebStoreFolder) = False Then
            Msg_Text = "Folder Not found"
            Msg_Text = Msg_Text & "¦Your target Web Store Folder does Not exist ..."
            Msg_Text = Msg_Text & "¦Click:¦ "
            Msg_Text = Msg_Text & "¦    [Yes] to let DRARATIA create it, or"
            Msg_Text = Msg_Text & "¦    [No]  to exit and make the change yourself."
            Msg_BtnTxt = "Yes¦No"
            Msg_BtnDlg = "YN"
            Msg_Type = "I"
            ' Only a "Y" result from the dialog goes on to create the folder; any other answer
            ' aborts.
            If Not ShowMessage(Me) Is "Y" Then
                Calc_Abort = True
                Exit Sub
            Else
                Try
                    My.Computer.FileSystem.CreateDirectory(WebStoreFolder)
                    ' Creation worked, so the sub leaves with Calc_Abort still False and the
                    ' caller carries on.
                    Exit Sub
                Catch ex As Exception
                End Try
                If My.Computer.FileSystem.DirectoryExists(WebStoreFolder) = False Then
                    Msg_Text = "No could do ..."
                    Msg_Text = Msg_Text & "¦The target folder could not be created!"
                    Msg_Text = Msg_Text & "¦Please revise the text or browse to a suitable location."
                    Msg_BtnTxt = "O"
                    Msg_BtnDlg = "Y"
                    Msg_Type = "I"
                    ShowMessage(Me)
                End If
                ' Reached only when CreateDirectory threw, so the run aborts even if the folder
                ' now exists.
                Calc_Abort = True
                Exit Sub
            End If
        End If

    End Sub

    Private Sub ShowLockMessage() Handles Timer_LockMsg.Tick
        ' Stopping the timer makes the panel hide once, on the first tick.
        Timer_LockMsg.Stop()
        Pan_LockUnlockMessage.Visible = False
    End Sub

    Private Sub ShowWUmessage() Handles Timer_WarmUp.Tick
        Timer_WarmUp.Stop()
        Pan_WarmUpMessage.Visible = False
    End Sub

    Private Sub ShowFOmessage() Handles Timer_NoFlyOrder.Tick
        Timer_NoFlyOrder.Stop()
        Pan_NoFlyOrderMsg.Visible = False
    End Sub

    Private Sub AltLineColour(ByRef BgOnOff As Boolean, RmstCol As Integer, ByRef HtmTxt As String)

        Dim BgHex As String = GetHexBGstripesColour()
        Dim k, p As Integer
        Select Case BgOnOff
            Case False
                BgOnOff = True
                Exit Select
            Case True
                ' The search for the row colour starts at the first "<!--L1-->" marker, so earlier
                ' rows keep their colour.
                p = InStr(HtmTxt, "<!--L1-->")
                ' TxReplace is called RmstCol times, starting from that marker.
                For k = 1 To RmstCol
                    HtmTxt = TxReplace(HtmTxt, "#FFFFFF", BgHex, p)
                Next
                BgOnOff = False
        End Select
        ' Renaming the marker lets the next call find the next row's "<!--L1-->". For example,
        ' with the flag False the row keeps white and the flag turns True, and the next row is
        ' then shaded.
        HtmTxt = TxReplace(HtmTxt, "<!--L1-->", "<!--LZ-->", p)
    End Sub

End Class
