''' <summary>
''' Edits the page-logo profile stored in pagelogo.txt under DirSupp, which holds three things:
''' whether the logo is printed, its size in pixels, and its image path. On load the profile text is
''' split into those fields and GetImage loads the picture. FormatImage then scales a thumbnail and
''' places it against the margin guide lines that SetMargins draws. Changes made with the trackbar,
''' browse dialog and on/off menus set IsUpdated, which decides the wording of the hover-opened save
''' dropdown and whether closing prompts to save. SaveAndClose writes the fields back in the same
''' fixed-width layout the loader parses. GetImage reports through the shared OK flag, and
''' LogoNotReadable stops FormatImage from touching an image that never loaded.
''' </summary>
Public Class Frm_LogoControl

    Friend LogoSize As Integer
    Friend PmTop As Integer
    Friend PmRight As Integer
    Friend Zoom As Double
    Friend LogoPath As String
    Friend ShowLogo As String
    ''' <summary>
    ''' Stays Nothing until GetImage succeeds; a failed load leaves any earlier image in place.
    ''' </summary>
    Friend LogoImage As Image = Nothing
    Friend LogoNotReadable As Boolean
    'Variables to track the state of the Save List
    Friend IsUpdated As Boolean
    ''' <summary>
    ''' Set only by CheckMousePos: True while the pointer is inside the save dropdown, which keeps
    ''' it open.
    ''' </summary>
    Friend Slist As Boolean

#Region "Initialization"
    Private Sub Frm_ReportLogo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        LocateForm(Me, Xloc, 70, Yloc, 35)

        LogoPath = ""
        LogoNotReadable = False
        OpenFrom = ""

        'First we need to read the Logo Profile and read the Logo file
        If My.Computer.FileSystem.FileExists(DirSupp & "/pagelogo.txt") Then
            Dim ReadLogoText As String = System.IO.File.ReadAllText(DirSupp & "/pagelogo.txt")
            ' A valid line has a 15-character prefix, as in "LogoPrint@050px", so shorter text is
            ' replaced by a blank-logo profile with an empty path.
            If Len(ReadLogoText) < 18 Then
                ReadLogoText = "LogoBlank@100px"
                System.IO.File.WriteAllText(DirSupp & "/pagelogo.txt", ReadLogoText)
            End If
            'Read file content to strings
            ShowLogo = Strings.Left(ReadLogoText, 9)
            LogoSize = Val(Mid(ReadLogoText, 11, 3))
            LogoPath = Strings.Right(ReadLogoText, Len(ReadLogoText) - 15)
            'Update the Set Logo Path
            Lab_LogoPath.Text = LogoPath   'set the file path in the text box
        Else
            LogoNotReadable = True
        End If
        'Translate the filepath in the contest file into an image for display and print
        If LogoPath > "" And LogoNotReadable = False Then GetImage() Else OK = False
        'Now initialize the dynamic display images
        If OK Then
            FormatImage() 'Update the Logo Image and layout graphics
        Else
            Pbox_Logo.Image = Nothing
            LogoSize = 0
            LogoNotReadable = True
        End If
        ' A failed or missing image reaches here with LogoSize 0, so the trackbar starts at 25.
        If LogoSize = 0 Then       'Default 25 if none set before
            LogoSize = 25
            TrackBar1.Value = LogoSize
        End If
        Timer_DropList.Interval = 250   'Set 0.25 sec delay before closing the SaveList dropdown
        Timer_DropList.Stop()
        'Initialize the form
        IsUpdated = False
        SetOnOffMenu()
        SetMargins()
        SetTheHeaderStripColours(Me)
        IsUpdated = False
        ' BadImageMessages runs once the form is visible, so any load error appears over the form
        ' instead of before it.
        AddHandler Shown, AddressOf BadImageMessages
    End Sub
#End Region

#Region "Form controls and handlers"

    'ACTIONS - button or ESC key, SAVE or Help
    Private Sub AnyTime_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim KeyAction As String = HandleKeyDownResponse(sender, e)
        ' HandleKeyDownResponse returns an action word: "Save Stay" saves and keeps the form open,
        ' "Help!" jumps to the help page, and any other value does nothing here.
        If Not (KeyAction = "Save Stay") Then
            If KeyAction = "Help!" Then GoTo ShowHelp
            Exit Sub
        Else
            SaveAndClose(sender, e)
            Exit Sub
        End If
ShowHelp:
        ShowHelpPage(Me.Name.ToString)
    End Sub

    'Save-and-Close control
    Private Sub ShowSaveList(sender As Object, e As MouseEventArgs) Handles Btn_CloseForm.MouseMove
        Const IsUpdatedWithChanges As Boolean = True
        If IsUpdated <> IsUpdatedWithChanges Then   'i.e. no changes were made
            Menu_SaveStay.Enabled = False
            Menu_DiscardExit.Enabled = False
            Menu_SaveStay.Text = "No changes made"
            Menu_SaveExit.Text = "Exit, nothing to Save"
            Menu_DiscardExit.Text = "No changes made"
        Else
            Menu_SaveStay.Enabled = True
            Menu_DiscardExit.Enabled = True
            Menu_SaveStay.Text = "Save changes and Stay"
            Menu_SaveExit.Text = "Save changes and Exit"
            Menu_DiscardExit.Text = "Discard changes and Exit"
        End If
        If SaveList.Visible = False Then
            SaveList.Show(Btn_CloseForm, 0, 0)
            ' Removing before adding keeps MouseLeave to one subscription however often the list
            ' is reopened.
            RemoveHandler SaveList.MouseLeave, AddressOf HideSaveList
            AddHandler SaveList.MouseLeave, AddressOf HideSaveList
            Timer_DropList.Start()
        End If
    End Sub

    ''' <summary>
    ''' Does nothing while the pointer is still over the list, so leaving one item for another does
    ''' not close it.
    ''' </summary>
    Private Sub HideSaveList(sender As Object, e As System.EventArgs)
        If Slist = True Then Exit Sub
        RemoveHandler SaveList.MouseLeave, AddressOf HideSaveList
        SaveList.Hide()
    End Sub

    ''' <summary>
    ''' Every 250 ms the pointer position is checked; the list stays open while hovered, otherwise
    ''' the timer stops and the list closes.
    ''' </summary>
    Private Sub Timer_DropList_Tick(sender As Object, e As EventArgs) Handles Timer_DropList.Tick
        'Check the dropdown state -- is the mouse still over the list?
        CheckMousePos()
        If SaveList.Visible = True And Slist = True Then Exit Sub
        Timer_DropList.Stop()
        HideSaveList(sender, e)  'close the dropdown
    End Sub

    Private Sub CheckMousePos()
        ' Slist keeps its last value while the list is hidden.
        If SaveList.Visible = True Then
            If SaveList.Bounds.Contains(MousePosition) = True Then
                Slist = True
            Else
                Slist = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Keeps the radio buttons, menu item, toolbar item and "not printed" label in step with
    ''' ShowLogo; any value other than "LogoPrint" counts as off.
    ''' </summary>
    Private Sub SetOnOffMenu()
        If ShowLogo = "LogoPrint" Then
            Rad_LogoON.Checked = True
            Menu_LogoOnOff.Text = "Logo printing on - click to turn off"
            ToolStrip_LogoOnOff.Text = "Logo printing on - click to turn off"
            Menu_LogoOnOff.CheckState = Windows.Forms.CheckState.Checked
            Lab_NotPrinted.Visible = False
        Else
            Rad_LogoOFF.Checked = True
            Menu_LogoOnOff.Text = "Logo printing off - click to turn on"
            ToolStrip_LogoOnOff.Text = "Logo printing off - click to turn on"
            Menu_LogoOnOff.CheckState = Windows.Forms.CheckState.Unchecked
            Lab_NotPrinted.Visible = True
        End If
        IsUpdated = True
    End Sub
    ''' <summary>
    ''' OK reports success to the callers; if Image.FromFile throws, OK is False and LogoImage keeps
    ''' its previous value.
    ''' </summary>
    Private Sub GetImage()
        OK = True
        Try
            Dim _LogoImage As Image = Image.FromFile(LogoPath)
            LogoImage = _LogoImage
        Catch ex As Exception
            OK = False
        End Try
    End Sub

    ''' <summary>
    ''' Scales the longer side to LogoSize pixels; for a 200x100 image at LogoSize 50, Zoom = 0.25
    ''' and the thumbnail is 50x25.
    ''' </summary>
    Private Sub FormatImage()
        If LogoNotReadable Then Exit Sub
        'set image proportions for display
        Dim Hzize As Integer = LogoImage.Width
        Dim Vsize As Integer = LogoImage.Height
        If Hzize > Vsize Then
            Zoom = LogoSize / Hzize
        Else
            Zoom = LogoSize / Vsize
        End If
        Dim hFinal As Integer = Hzize * Zoom
        Dim vFinal As Integer = Vsize * Zoom
        Pbox_Logo.Image = LogoImage.GetThumbnailImage(hFinal, vFinal, Nothing, Nothing)
        Pbox_Logo.Width = hFinal
        Pbox_Logo.Height = vFinal
        'Position the Image margin alignment in the drawing
        Pbox_Logo.Location = New System.Drawing.Point(
                4 + 470 + (-(Pset.Margins.Right * 37 / 15 / 10)) - hFinal,
                4 + 112 + (((Pset.Margins.Top * 37) / 15) / 10))
        ' Setting the trackbar here can raise ValueChanged, which runs FormatImage again and marks
        ' the form updated.
        TrackBar1.Value = LogoSize
        'Display logo size and align with margins
        Lab_LogoSize.Text = "Printed logo size will be: " &
                                Int(hFinal * 15 / 37) & " x " &
                                Int(vFinal * 15 / 37) & " mm"
    End Sub

#End Region

#Region "Controls"
    Private Sub Menu_Margins_Click(sender As Object, e As EventArgs) Handles Menu_Margins.Click, Btn_Margins.Click, ToolStrip_Margins.Click
        'Run Page Setup subroutine
        Frm_MainForm.PageSetUpForPrinting(e, New System.EventArgs)
        ' Margins may have changed in the page setup, so the guide lines and the logo are redrawn.
        SetMargins()
    End Sub
    Private Sub SetMargins()
        Lab_Margins.Text = "Page margins: " &
           "top " & (Pset.Margins.Top / 10) &
           ", right " & (Pset.Margins.Right / 10) & " mm"
        'Calculate margin alignment on-screen (37pix = 15mm)
        Pan_Hline.Location = New System.Drawing.Point(
                4 + 264,
                4 + 112 + (((Pset.Margins.Top * 37) / 15) / 10))
        Pan_Vline.Location = New System.Drawing.Point(
                4 + 470 + (-(Pset.Margins.Right * 37 / 15 / 10)),
                122)
        'reposition the logo image if new margins were set
        FormatImage()
    End Sub

    Private Sub TrackBar1_ValueChanged(sender As Object, e As System.EventArgs) Handles TrackBar1.ValueChanged
        ' Changes count as edits only when there is an image to resize.
        LogoSize = TrackBar1.Value
        If Not LogoImage Is Nothing Then
            FormatImage()
            IsUpdated = True
        End If
    End Sub

    Private Sub BadImageMessages(sender As Object, e As System.EventArgs)
        ' Shows a message only when the image could not be read and a path exists; a missing
        ' profile leaves the path empty and stays silent.
        If LogoImage Is Nothing And Not LogoNotReadable Then Exit Sub
        If LogoNotReadable = True And LogoPath > "" Then
            Msg_Text = "Ooops!"
            Msg_Text = Msg_Text & "¦Can't find or open the logo in this path:¦ "
            Msg_Text = Msg_Text & "¦    " & LogoPath & "¦ "
            Msg_Text = Msg_Text & "¦Please resolve the problem or specify an alternative."
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "E"
            ShowMessage(Me)
        End If
    End Sub

    Private Sub Btn_Browse_Click(sender As Object, e As EventArgs) Handles Btn_Browse.Click
        'Open the File Dialog to select a Logo file
        Dim OpenFileDialog1 As New System.Windows.Forms.OpenFileDialog()
        Dim Lloc As Integer
        ' Opens the dialog in the current logo's folder, taking the characters before the position
        ' LastSlash returns, or in My Documents when there is no path.
        If LogoPath > "" Then
            Lloc = LastSlash(LogoPath)
            OpenFrom = Strings.Left(LogoPath, Lloc - 1)
        Else
            OpenFrom = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        End If
        Try
            With OpenFileDialog1
                .InitialDirectory = OpenFrom
                .Filter = "Image files (*.jpg, *.gif, *.png)|*.jpg;*.gif;*.png"
                .FileName = ""
                .RestoreDirectory = False
                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    ' Picking the same file leaves IsUpdated as it was, but the code below still
                    ' reloads it and resets the size.
                    If LogoPath <> .FileName Then
                        LogoPath = .FileName
                        LogoNotReadable = False
                        IsUpdated = True
                    End If
                Else
                    ' Cancelling leaves the current logo and size untouched.
                    Exit Sub
                End If
            End With
        Catch ex As System.Exception
            Msg_Text = "Ooops!"
            Msg_Text = Msg_Text & "¦Can't open the file - looks like it's"
            Msg_Text = Msg_Text & "¦already open with some other application ... "
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            ShowMessage(Me)
        End Try
        Lab_LogoPath.Text = LogoPath
        ' A newly chosen file starts at 50 px, whatever size was set before.
        LogoSize = 50
        GetImage()
        ' On a failed load the flag and cleared picture make FormatImage skip the image, and the
        ' error is shown at once.
        If Not OK Then LogoNotReadable = True : Pbox_Logo.Image = Nothing : BadImageMessages(sender, e)
        FormatImage()
    End Sub
    Private Sub Rad_LogoON_CheckedChanged(sender As Object, e As EventArgs) Handles Rad_LogoON.CheckedChanged
        If Rad_LogoON.Checked = True Then
            ShowLogo = "LogoPrint"
        Else
            ShowLogo = "LogoBlank"
        End If
        SetOnOffMenu()
    End Sub

    Private Sub Menu_Defaults_Click(sender As Object, e As EventArgs) Handles Menu_Defaults.Click, ToolStrip_Defaults.Click
        Frm_UserSettings.ShowDialog()
        SetTheHeaderStripColours(Me)
    End Sub
    Private Sub LogoPrintingONClickToTurnOFFToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Menu_LogoOnOff.Click, ToolStrip_LogoOnOff.Click
        If ShowLogo = "LogoPrint" Then
            ShowLogo = "LogoBlank"
        Else
            ShowLogo = "LogoPrint"
        End If
        SetOnOffMenu()
    End Sub

    Private Sub Menu_Help_Click(sender As Object, e As EventArgs) Handles Menu_Info.Click, ToolStrip_Instructions.Click
        ShowHelpPage(Me.Name.ToString)
    End Sub

    Private Sub Menu_SaveStay_Click(sender As Object, e As EventArgs) Handles Menu_SaveStay.Click
        If IsUpdated = True Then
            SaveAndClose(sender, e)
        End If
    End Sub

    Private Sub Menu_SaveExit_Click(sender As Object, e As EventArgs) Handles Menu_SaveExit.Click
        ' After a successful save IsUpdated is False, so the FormClosing prompt is skipped.
        If IsUpdated = True Then
            SaveAndClose(sender, e)
        End If
        Me.Close()
    End Sub

    Private Sub Menu_DiscardExit_Click(sender As Object, e As EventArgs) Handles Menu_DiscardExit.Click
        If IsUpdated = True Then
            ' With pending changes, SaveUpdatesYN's answer decides whether to save before leaving.
            If SaveUpdatesYN() = True Then
                SaveAndClose(sender, e)
            End If
        End If
        ' Clearing the flag stops FormClosing from asking a second time.
        IsUpdated = False 'just abandon the update
        Me.Close()
    End Sub
    Private Sub SaveAndClose(sender As Object, e As EventArgs)
        'Save/Stay from the ToolStripMenu window
        If Not ShowLogo = "LogoPrint" Then ShowLogo = "LogoBlank"
        ' Format "000" pads the size to three digits, so the path starts at character 16 as the
        ' loader expects.
        Dim WriteLogoLine As String = ShowLogo & "@" &
                                    Format(LogoSize, "000") & "px" &
                                    LogoPath
        Try
            If My.Computer.FileSystem.FileExists(DirSupp & "/pagelogo.txt") Then
                My.Computer.FileSystem.DeleteFile(DirSupp & "/pagelogo.txt")
            End If
            System.IO.File.WriteAllText(DirSupp & "/pagelogo.txt", WriteLogoLine)
        Catch ex As Exception
            Msg_Text = "Kill this file first ..."
            Msg_Text = Msg_Text & "¦Can't delete " & LogoPath
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            ShowMessage(Me)
            ' Exits before clearing IsUpdated, so a failed write still counts as unsaved and
            ' closing will prompt again.
            Exit Sub
        End Try
        IsUpdated = False
    End Sub
#End Region
    'Protect profile Logo and deallocate memory
    Private Sub Frm_ReportLogo_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If IsUpdated Then
            ' Covers closes that did not go through the dropdown, such as the window's own close
            ' box.
            If SaveUpdatesYN() Then SaveAndClose(sender, e)
        End If
        IsUpdated = False
        RemoveHandler Me.KeyDown, AddressOf AnyTime_KeyDown
        RemoveHandler Shown, AddressOf BadImageMessages
        Try
            ' The empty Catch lets the form close even when LogoImage is Nothing.
            LogoImage.Dispose()
        Catch ex As Exception
        End Try
    End Sub
End Class
