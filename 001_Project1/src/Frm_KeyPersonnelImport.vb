''' <summary>
''' Lets the user pick key personnel names from another contest file and hand the chosen names back
''' through the shared CopyString and OK values. On load it asks the file explorer dialog for a file
''' and closes if that dialog leaves OK false. A .ctx file is read whole, and up to twenty keystaff
''' entries become checkboxes in a panel sized to fit them. A .ctf file goes to GetV4fileTranslated
''' and the form closes. The check and clear buttons toggle the boxes, and Import joins the ticked
''' names into CopyString and closes.
''' </summary>
Public Class Frm_KeyPersonnelImport
    ''' <summary>
    ''' ImpCtfx keeps the whole text of the chosen file so that GetFx can look up each keystaff key
    ''' in it; kt counts the names found.
    ''' </summary>
    Friend CurrContest, ImpContestName, ImpCtfx As String
    Friend kt As Integer

    Private Sub Frm_GetKeyPersonnel_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim DestnName, Iname, Ext As String
        Dim PB, Sk, Cb As Integer
        Dim Foundone As Boolean = False
        '
        LocateForm(Me, Xloc, 70, Yloc, 35)
        LoadCtxFile()
        ImpContestName = ""
        CurrContest = Frm_MainForm.TextFilename.Text
        '
        OK = False
        Frm_ContestFileExplore.ShowDialog()
        If OK = False Then
            Me.Close()
            Exit Sub
        End If
        ' Sk is the position of the last slash or backslash, so the Right call keeps just the file name.
        ' For "C:\a\b.ctx", Sk = 5 and Right takes 10 - 5 = 5 characters, giving "b.ctx".
        Sk = LastSlash(CopyString)
        HdrStrip_1.Text = "  Source file: " & Microsoft.VisualBasic.Right(CopyString, Len(CopyString) - Sk)
        kt = 0
        '
        OK = False
        ' This match ignores case, so "CTX" is read as well; any other ending shows an empty
        ' dialog.
        Ext = LCase(Microsoft.VisualBasic.Right(CopyString, 3))
        '
        Btn_ClearAll.Enabled = False
        Btn_CheckAll.Enabled = False
        Btn_Import.Enabled = False
        '
        Select Case Ext
            Case "ctx"
                ImpCtfx = System.IO.File.ReadAllText(CopyString)
                '
                For Each PP As Control In Pan_KeyPeeps.Controls '---kill the dynamic checkboxes
                    PP.Dispose()
                Next
                '
                For PB = 1 To 20
                    Iname = "keystaff" & CStr(PB).PadLeft(2, "0"c)
                    DestnName = GetFx(Iname, ImpCtfx)
                    If DestnName > "" Then
                        kt += 1
                        Dim Ckbox As New CheckBox
                        With Ckbox
                            .Name = "Ckbox" & CStr(PB).PadLeft(2, "0"c)
                            .Text = DestnName
                            .BackColor = (Color.FromArgb(192, 255, 255))
                            .ForeColor = Color.Black
                            .AutoSize = True
                            ' Layout follows the slot number rather than the count of names found.
                            ' For PB = 3, the box sits at y = 41, the panel is 66 high, the form
                            ' is 177 high and the buttons move to y = 104.
                            .Location = New System.Drawing.Point(7, (PB * 18) - 13)
                        End With
                        Pan_KeyPeeps.Controls.Add(Ckbox)
                        Pan_KeyPeeps.Height = 12 + (PB * 18)
                        Me.Height = 123 + (PB * 18)
                        Btn_CheckAll.Location = (New Point(7, 50 + (PB * 18)))
                        Btn_ClearAll.Location = (New Point(82, 50 + (PB * 18)))
                        Btn_Import.Location = (New Point(244, 50 + (PB * 18)))
                        Foundone = True
                    End If
                Next
                Me.Show()
                If Foundone = True Then
                    ' Starts with every box unticked, so nothing is imported unless the user ticks
                    ' it.
                    Btn_Clear_Click(sender, e)
                    Btn_ClearAll.Enabled = True
                    Btn_CheckAll.Enabled = True
                    Btn_Import.Enabled = True
                Else
                    Dim NothingDone As New Label
                    '
                    With NothingDone
                        .Text = "There are no Key Personnel recorded in this file!"
                        .AutoSize = True
                        .ForeColor = Color.DarkRed
                        .Location = (New Point(55, 18))
                    End With
                    Pan_KeyPeeps.Controls.Add(NothingDone)
                End If
            Case "ctf"
                GetV4fileTranslated()

                OK = False
                Me.Close()
        End Select
        ' OK is left false while the form is open, so only an Import with at least one ticked box
        ' sets it true.
        OK = False
    End Sub

    Private Sub Btn_Clear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_ClearAll.Click
        For Each PP As CheckBox In Pan_KeyPeeps.Controls
            If PP.Name.ToString.StartsWith("Ckbox") Then
                PP.Checked = False
            End If
        Next
    End Sub

    Private Sub Btn_CheckAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_CheckAll.Click
        For Each PP As CheckBox In Pan_KeyPeeps.Controls
            If PP.Name.ToString.StartsWith("Ckbox") Then
                PP.Checked = True
            End If
        Next
    End Sub

    ''' <summary>
    ''' CopyString is rebuilt from scratch, one ticked name per CRLF-ended line. With no box ticked
    ''' it ends up empty and OK stays false.
    ''' </summary>
    Private Sub Btn_Import_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_Import.Click
        CopyString = ""
        For Each PP As CheckBox In Pan_KeyPeeps.Controls
            If PP.Name.ToString.StartsWith("Ckbox") Then
                If PP.Checked = True Then
                    CopyString &= PP.Text & vbCrLf
                    OK = True
                End If
            End If
        Next
        Me.Close()
    End Sub
End Class
