Imports Project1.Module_CtfToCtx
Imports Project1.Module_Functions
Imports Project1.Module_Messages
Imports Project1.Module_Variables

Public Class Frm_TitleEditOutput
    Private Sub Frm_ReportTitleEdit_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim ScreenX As Integer                                      ' Form horizontal position in pels
        Dim ScreenY As Integer                                      ' Form vertical position in pels
        Dim CursorLoc As New Point                                  ' To position the cursor on the OK button

        OK = False                                                  ' Default false, True when user clicks approve

        'Check present setting of Output Title editing 
        Select Case OutputTitleEditOnOff()
            ' If NOT editing OFF then load the Frm_ReportTitleEdit form
            ' to enable title editing
            ' Getting here means editing is enabled

            Case True
                '   Preset the report title
                Txt_ReportTitle.Text = RepNameUsr

                Btn_Approve.Select()
                Mloc = MousePosition
                ' Example: with the mouse at (800, 600) and a Height of 180, the form goes to
                ' (735, 400), just above the pointer.
                ScreenX = Mloc.X - 65
                ScreenY = Mloc.Y - Height - 20

                If (ScreenX + Width) > LCD.Width Then               ' Horsey somewhere in the
                    ScreenX -= Width                                ' middle of the screen
                Else                                                ' Move the form fully on
                    If ScreenX < 50 Then
                        ScreenX = 50
                    End If
                End If
                ' This keeps 100 pels clear at the bottom; a form that would sit above the top
                ' drops to the pointer's height instead.
                If (ScreenY + Height) > (LCD.Height - 100) Then     ' NO if MousePostion
                    ScreenY = LCD.Height - Height - 100             ' Position screen too
                Else
                    If ScreenY < 20 Then                            ' near the bottom of the
                        ScreenY = Mloc.Y                            ' screen. Then Set
                    End If                                          ' Label at TOP of
                End If                                              ' available size
                Location = New Point(ScreenX, ScreenY)

                'Set the edit Disable button and default title label

                Btn_DisableEditing.Enabled = True
                ' This undoes the dark red bold look that Btn_DisableEditing_Click gives the
                ' label.
                Lab_RestoreInstruction.ForeColor = Color.Black
                Lab_RestoreInstruction.Font = New Drawing.Font(FontFamily.GenericSansSerif, 9, FontStyle.Regular)

            ' Getting here means title editing is disabled
            Case Else
                ' Execution stops after this Close(), so the default-title label and cursor
                ' lines below do not run.
                Close()
                Return
        End Select

        ' Any non-empty string compares greater than "", so the two cases cover every value.
        Select Case RepNameDef
            Case = ""
                Lab_DefaultTitle.Text = " (nothing stored)"
            Case > ""
                Lab_DefaultTitle.Text = RepNameDef
        End Select

        CursorLoc = Location
        ' The offsets count from the window's outer corner, caption and border included, so moving
        ' Btn_Approve or changing the border style means retuning them.
        Cursor.Position = New Point(CursorLoc.X + 450, CursorLoc.Y + 115)
    End Sub
    Private Sub Btn_Approve_Click(sender As Object, e As EventArgs) Handles Btn_Approve.Click

        Dim Choice As String                                        ' Local Y/N message response

        ' If no title given do NOT run the form. Get a valid title
        ' as prompted by a message.
        If Trim(Txt_ReportTitle.Text) = "" Then
            Msg_Text = "The report title cannot be blank ..."
            Msg_Text += "¦You must enter a suitable Report title to continue."
            Msg_Text += "¦Please click a button to resolve this error!"
            Msg_BtnTxt = "Reset Report title¦Enter new title"
            Msg_BtnDlg = "YN"
            Msg_Type = "I"
            Choice = ShowMessage(Me)
            Select Case Choice
                Case "Y"
                    Txt_ReportTitle.Text = RepNameUsr
                    Return      ' Form Reloads giving user a second chance!
                Case "N"
                    Return      ' User gets another go
            End Select
        Else
            RepNameUsr = Trim(Txt_ReportTitle.Text)                 ' No, so all systems go
            Close()
        End If
        ' The Y and N answers return before this line, so a blank title leaves OK False.
        OK = True                                                   ' Success ... user gave a 
        ' reply in this session
    End Sub
    Private Sub Btn_Restore_Click(sender As Object, e As EventArgs) Handles Btn_Restore.Click

        Txt_ReportTitle.Text = RepNameDef

    End Sub

    Private Sub Btn_DisableEditing_Click(sender As Object, e As EventArgs) Handles Btn_DisableEditing.Click

        ' - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - - -

        GetxFlags()                                                 ' Update the flags ...
        ' Keep this order: GetxFlags before the change, PutxFlags after it.
        Select Case OutputTitleEditOnOff()                          ' Check present setting
            Case True
                ' The Mid statement overwrites character 38 in place and raises an error if Flags
                ' is shorter than 38 characters.
                Mid(Flags, 38, 1) = "N"
                Btn_DisableEditing.Enabled = False
                Lab_RestoreInstruction.ForeColor = Color.DarkRed
                Lab_RestoreInstruction.Font = New Drawing.Font(FontFamily.GenericSansSerif, 9, FontStyle.Bold)
            Case Else
                Mid(Flags, 38, 1) = "Y"
        End Select
        PutxFlags()

    End Sub
    ' - - - - - - - - - - - - - - E N D - - - - - - - - - - - - - - - - - 

End Class    ' End of Frm_ReportTitleEdit
