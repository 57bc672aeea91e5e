''' <summary>
''' Builds a message box at run time from shared module state. GetxFlags and two GetTexts calls fill
''' the label strings (Msg_LabStr) and button strings (Msg_BtnStr). YesNo is set to "L" or "B"
''' before each of those calls. Msg_Type picks the icon and colours, and Msg_BtnDlg gives each
''' button its DialogResult. The form stays hidden while labels and buttons are created and
''' measured. It is then sized, placed near the mouse pointer and shown. In the plain "M" type, a
''' "not again" checkbox can replace the buttons; ticking it stores "N" at position 36 of Flags.
''' </summary>
Public Class Frm_MsgBox

    Private Sub Frm_MsgBox_Load(sender As Object, e As EventArgs) Handles Me.Load

        Me.Visible = False
        GetxFlags()
        YesNo = "L" : Dim TxtLins As Integer = GetTexts(Msg_Text) ' Read text labels
        YesNo = "B" : Dim BtnNo As Integer = GetTexts(Msg_BtnTxt) ' Read button labels

        ' xs is the left edge of the text labels. ys is added to the widest label width (labw) to
        ' get the form width. BtnPos is the running x position of the next button.
        Dim xs As Integer = 55, ys As Integer = 100, lin As Integer, BtnPos As Integer, labw As Integer

        Me.Text = "    " + Msg_LabStr(0) : Dim y As Integer = 11 : Cbx_NotAgain.Visible = False : Cbx_NotAgain.Enabled = False
        If Msg_Type <> "M" Then
            'create 36x56 PictureBox and load ! symbol
            Dim picBox As PictureBox = New PictureBox : Me.Controls.Add(picBox)
            ' Image.FromFile keeps the image file open until the image is disposed, so the image
            ' is released when the form closes.
            AddHandler Me.FormClosed, Sub(s As Object, ev As FormClosedEventArgs) If picBox.BackgroundImage IsNot Nothing Then picBox.BackgroundImage.Dispose()
            With picBox
                .Width = 36 : .Height = 56 : .BackgroundImageLayout = ImageLayout.Center : .Location = New Point(10, 13) : .BackColor = Color.Transparent
            End With
            ControlBox = False
            Select Case Msg_Type
                Case "E" : BackColor = Color.LightYellow : Pan_Base.BackColor = Color.FromArgb(255, 255, 164)
                    picBox.BackgroundImage = Image.FromFile(DirAppc & "/Exclamation_36x56.png")
                Case "C" : BackColor = Color.FromArgb(255, 240, 240) : Pan_Base.BackColor = Color.FromArgb(255, 232, 232)
                    picBox.BackgroundImage = Image.FromFile(DirAppc & "/Critical_36x56.png")
                Case "I" : BackColor = Color.FromArgb(235, 255, 255) : Pan_Base.BackColor = Color.FromArgb(205, 255, 255)
                    picBox.BackgroundImage = Image.FromFile(DirAppc & "/Information_36x56.png")
                Case Else : Me.Close() : Exit Sub
            End Select
        ElseIf Mid(Flags, 36, 1) <> "N" Then
            Cbx_NotAgain.Visible = True : Cbx_NotAgain.Enabled = True : ControlBox = True
            ' Setting BtnNo to 0 means no buttons are created, so the checkbox or the close box
            ' must end the dialog.
            BackColor = Color.Honeydew : Pan_Base.BackColor = Color.FromArgb(226, 247, 227) : xs = 20 : ys = 65 : BtnNo = 0
        End If

        If TxtLins < 2 Then y = 19 ' reduce spacing when only one liner text
        Try
            For lin = 1 To TxtLins ' create and place labels with strings
                Dim msgLab As Label = New Label : Me.Controls.Add(msgLab)
                ' Lines holding only spaces become truly empty, so the Select below gives them the
                ' short spacing.
                If Trim(Msg_LabStr(lin)) = "" Then Msg_LabStr(lin) = "" ' reset "vbnullstring" for empty line with space character (from CSV file)
                With msgLab
                    .Font = New Font("MS Sans Serif", 9.0!, FontStyle.Regular) : .AutoSize = True : .Text = Msg_LabStr(lin)
                    .ForeColor = Color.FromArgb(0, 0, 84) : .Location = New Point(xs, y)
                End With
                If msgLab.Width > labw Then labw = msgLab.Width
                Select Case Msg_LabStr(lin)
                    ' Nonempty lines advance 17 px and empty ones 8. With y starting at 11 and
                    ' lines "a", "", "b", y goes 11, 28, 36, 53.
                    Case Is > "" : y += 17
                    Case Else : y += 8 ' reduce spacing on empty line
                End Select
            Next
        Catch ex As Exception : Me.Close() : Exit Sub ' text region overrun
        End Try

        ' Buttons are laid left to right in Pan_Base with a 5 px gap. The 75 px added afterwards
        ' sets the minimum form width for the buttons.
        For lin = 1 To BtnNo ' create and place buttons with strings
            Dim msgBtn As Button = New Button : Pan_Base.Controls.Add(msgBtn)
            With msgBtn
                .Height = 23 : .Text = Msg_BtnStr(lin) : .FlatStyle = FlatStyle.System : .Font = New Font("MS Sans Serif", 8.0!, FontStyle.Regular)
                .Width = TextRenderer.MeasureText(msgBtn.Text, msgBtn.Font).Width + 22 ' + some space for rim
                .Location = New Point(6 + BtnPos, 7) : .Cursor = Cursors.Hand
                ' Each button takes the letter at its own position in Msg_BtnDlg. An unmatched
                ' letter leaves DialogResult as None, so clicking that button does not close a
                ' modal dialog.
                Select Case Mid(Msg_BtnDlg, lin, 1)
                    Case "O" : .DialogResult = DialogResult.OK
                    Case "C" : .DialogResult = DialogResult.Cancel
                    Case "A" : .DialogResult = DialogResult.Abort
                    Case "R" : .DialogResult = DialogResult.Retry
                    Case "I" : .DialogResult = DialogResult.Ignore
                    Case "Y" : .DialogResult = DialogResult.Yes
                    Case "N" : .DialogResult = DialogResult.No
                End Select : If Msg_Type = "M" Then msgBtn.Name = "Btn_OKoff"
            End With : BtnPos += (msgBtn.Width + 5)
        Next : BtnPos += 75
        ' With y = 53 the height is 138. A single line ends at y = 36, which gives 121; that is
        ' raised to 130, then 12 px more makes 142.
        Me.Height = y + 85
        If Me.Height < 130 Then Me.Height = 130
        If TxtLins < 2 Then Me.Height += 12
        ' Example: labw 200 + ys 100 = 300. Two 80 px buttons give BtnPos 85 + 85 + 75 = 245, so
        ' the width stays 300.
        lin = labw + ys : If lin < BtnPos Then lin = BtnPos ' setting minimum width for buttons
        Me.Width = lin : Pan_Base.Width = Me.Width : Pan_Base.Location = New Point(0, Me.Height - 75) : Pbx_DRARATIA.Location = New Point(Me.Width - 75, 10) ' place base etc.
        ' The window is placed so the pointer sits 45 px from its left edge and 20 px above its
        ' bottom. It shifts left by its own width if it would pass the right side of LCD, and it
        ' keeps off the top and bottom margins.
        Mloc = MousePosition : Dim x1 As Integer = Mloc.X - 45 : Dim y1 As Integer = Mloc.Y - Me.Height + 20 ' place window
        If x1 + Me.Width > LCD.Width Then x1 -= Me.Width Else If x1 < 50 Then x1 = 50
        If y1 + Me.Height > LCD.Height - 100 Then y1 = LCD.Height - Me.Height - 100 Else If y1 < 20 Then y1 = Mloc.Y
        ' Mloc is recomputed from the clamped position, and the cursor is moved there so it keeps
        ' the same spot on the window.
        Me.Location = New Point(x1, y1) : Mloc = New Point(x1 + 45, y1 + Me.Height - 20) : Cursor.Position = New Point(Mloc)
        Select Case Msg_Type ' don't force a Message (M) window to the upper screen
            Case "M" : TopMost = False : Me.Refresh()
            Case Else : TopMost = True : Me.BringToFront() : Me.Refresh()
        End Select
        ' Only the icon types play a sound.
        If Msg_Type <> "M" Then DoSound("msgbox")
        Me.Visible = True

    End Sub

    ''' <summary>
    ''' The checkbox starts unchecked, so its first change stores "N" at position 36 of Flags
    ''' through PutxFlags. The form is then held for 1.5 s on the UI thread before closing.
    ''' </summary>
    Private Sub OK_NotAgain(sender As Object, e As EventArgs) Handles Cbx_NotAgain.CheckedChanged

        Mid(Flags, 36, 1) = "N" : PutxFlags()
        Frm_FO_CreateAll.Menu_MsgOnAgain.Enabled = True : Cbx_NotAgain.Refresh()
        Threading.Thread.Sleep(1500) : Me.Close()

    End Sub

End Class
