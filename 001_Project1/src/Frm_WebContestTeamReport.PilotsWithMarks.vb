Partial Public Class Frm_WebContestTeamReport
    Inherits System.Windows.Forms.Form

    Private Sub DeleteLineLabels(ByRef Rstring As String)

        Const SS As String = "<!--"
        Const LF As String = vbLf
        Const CR As String = vbCr

        Dim L As Boolean
        Dim P1 As Integer
        Dim P2 As Integer
        Dim Pp As Integer
        Dim Temp As String

        Pp = 1

DO_Again:

        L = False

        ' A "<!--" followed by a space is kept. Any other "<!--" marks a label line to remove.
        P1 = InStr(Pp, Rstring, SS, CompareMethod.Text)
        If P1 > 0 Then
            If Mid(Rstring, P1 + 4, 1) = " " Then
                ' Resume after "<!-- " so the same marker is not found again.
                Pp = P1 + 5
                L = True
            Else
                ' P2 is the last CR at or before the marker (0 if none) and Pp the next vbLf after
                ' it, so Temp spans the preceding LF through the line's own CR. Example: "x" &
                ' vbCrLf & "<!--a" & vbCrLf gives P2 = 2, Pp = 10 and a Temp 7 long, leaving "x" &
                ' vbCrLf.
                P2 = InStrRev(Rstring, CR, P1, CompareMethod.Text)
                Pp = InStr(P1, Rstring, LF, CompareMethod.Text)
                Temp = Mid(Rstring, P2 + 1, Pp - P2 - 1)
                Rstring = TxReplace(Rstring, Temp, "", P2)
                ' Continue from where the removed text began, since the string is now shorter.
                Pp = P2 + 1
                L = True
            End If
        End If

        ' Repeat until no further "<!--" is found from Pp.
        If L Then GoTo DO_Again

    End Sub

    Private Sub GetPilotsWithMarks(ByVal sender As System.Object, _
                                   ByVal e As System.EventArgs, _
                                   ByVal Sqno As Integer)
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        'Purpose    : Find out if any of the pilot's have flown
        '----------
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        Dim I As Integer
        Dim J As Integer
        Dim K As Integer
        Dim L As Integer
        Dim P As Integer
        Dim N As Integer
        Dim PSt As String
        Dim Pil As String
        Dim Active As String
        Dim PIWM As String
        Dim UWp As String
        Dim BS As String

        ' Each call starts with fresh zeros. Index 0 is never filled, so pilots sit at 1 to 250 at
        ' most.
        ReDim PwithMarks(250)

        'Is there any Pilot info in the Context ?
        P = InStr(DraratiaCtx, "<pilot", CompareMethod.Binary)
        If P < 1 Then
            'No pilot info in the Context Let's get out
            Msg_Text = "Oi ...!"
            Msg_Text &= "¦There are no Pilots yet, " & _
                        "so this item can't be used!"
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "E"
            ShowMessage(Me)

            'Disable MainMenus to allow only OpenFile and ContestFile
            Call My.Forms.Frm_MainForm.SetMainMenus_FileOpen(sender, e, True)

            Me.Close()

            ' Close does not end this method, so leave here with PwithMarks still at 251 zeros.
            Exit Sub

        End If

        'So we have at least 1 Pilot
        P = InStr(DraratiaCtx, "<seq" & Sqno.ToString.PadLeft(2, "0"c) & "_", CompareMethod.Binary)
        If P > 0 Then
            J = 1

            'Get the PWarried flag and the Flyorder
            UWp = GetSeqWuPStatus(Sqno.ToString.PadLeft(2, "0"c))

            PSt = Trim(GetX("seq" & Sqno.ToString.PadLeft(2, "0"c) & "_flyorder"))
            Active = GetX("seq" & Sqno.ToString.PadLeft(2, "0"c) & "_active")
            If Active = "A" Then
                If PSt > "" Then
                    ' The fly order is three-digit pilot codes, e.g. "003712" gives 3 and 712.
                    For K = 1 To Len(PSt) / 3
                        N = Val(Mid(PSt, 1 + (K - 1) * 3, 3))
                        OK = True
                        ' Codes over 700 are warm-up pilots, kept only when UWp is "Y". Codes 501
                        ' to 700 are always skipped.
                        Select Case N
                            Case Is > 700
                                If UWp <> "Y" Then
                                    OK = False
                                Else
                                    'Because you want to retrieve Pilots who actually
                                    'HAVE marks in the Seq/Sch
                                    N -= 700
                                End If

                            Case Is > 500
                                OK = False

                        End Select
                        If OK Then
                            PIWM = "marks_" & _
                                Sqno.ToString.PadLeft(2, "0"c) & "p" & N.ToString.PadLeft(3, "0"c)

                            If InStr(DraratiaCtx, PIWM, CompareMethod.Binary) > 0 Then
                                'Because there are now 2 Seq_Marks_flyorderp800 records: 
                                '  1. <marks_flyorderp... - the original; 
                                '  2. <flyorderp800 which identifies the Chief Judge
                                If Array.IndexOf(PwithMarks, N) < 1 Then
                                    'This Pilot has marks in this Seq
                                    PwithMarks(J) = N
                                    J += 1
                                End If
                            End If
                        End If
                    Next
                Else
                    'Since there is no Flying Order all pilot's who
                    '  have marks are included
                    Lab_NoFO.Text = "Note! There is no Flying" & vbCrLf & _
                                    "Order stored for Seq." & Sqno.ToString.PadLeft(2, "0"c) & vbCrLf & _
                                    "so all pilots are included."
                    Lab_NoFO.Refresh()
                    ' Only when hidden, so repeated calls don't replay the sound or restart the
                    ' timer.
                    If Pan_NoFlyOrderMsg.Visible = False Then
                        Pan_NoFlyOrderMsg.Visible = True
                        Pan_NoFlyOrderMsg.Refresh()
                        DoSound("ting")
                        Timer_NoFlyOrder.Start()
                    End If
                    PIWM = "<marks_" & Sqno.ToString.PadLeft(2, "0"c)
                    ' N starts at 0, so pilot numbers are tried from 1 until N passes PilotCount.
                    Do
                        N += 1
                        BS = PIWM & "p" & N.ToString.PadLeft(3, "0"c)
                        If InStr(DraratiaCtx, BS, CompareMethod.Binary) > 0 Then
                            'So we found One pilot who recorded marks in this sequence
                            If Array.IndexOf(PwithMarks, N) < 1 Then
                                'This Pilot has marks in this Seq
                                PwithMarks(J) = N
                                J += 1
                            End If
                        End If
                    Loop Until N > PilotCount
                End If
            End If
            ' Trim to the filled slots. With no matches J is 1 and only index 0 remains.
            ReDim Preserve PwithMarks(J - 1)
        Else
            ' No record for this sequence gives the same single empty slot.
            ReDim PwithMarks(0)

        End If
    End Sub

End Class
