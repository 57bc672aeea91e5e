' Lets the user send files either to an FTP server or to a folder on the local network, and edit
' the server details, the local package cache folder and a 16-character hex hash code. Load reads
' the stored settings into shared module variables such as ftp_host and tablet_cache, then copies
' them into the controls. After that, every edit goes through FormDataUpdated, which marks the
' form as having unsaved changes. Saving checks the hash length and the LAN folder, copies the
' controls back into those variables, writes them out and sets OK for the close paths. A
' round-trip test uploads a file with the FTP client, downloads it again and compares the text.
Imports Limilabs.FTP.Client

Public Class Frm_RemoteFilesServerSetup

    ''' <summary>
    ''' Created afresh for each round-trip test and closed in that test's Finally block, so no
    ''' connection outlives a test run.
    ''' </summary>
    Dim Myftp As Ftp

    ''' <summary>
    ''' Set by FormDataUpdated on any edit, and cleared once the form is shown and after a
    ''' successful save. FormIsClosing reads it to decide whether to offer a save.
    ''' </summary>
    Friend IsUpdated As Boolean                     ' has a value in a data box changed?
    ''' <summary>
    ''' True from early in Load until the Shown event. Only the Rad_Server change handler checks it,
    ''' so setting the radios during Load neither rewrites ftp_type nor marks the form dirty.
    ''' </summary>
    Friend NotNow As Boolean                        ' inhibit change checking
    Friend WasFtpType As String                     ' the stored FTP type (used when switching between (F)TP and (L)AN

    '#####################################################################################################################################################################000
    Private Sub Frm_RemoteURI_Load(sender As Object, e As EventArgs) Handles Me.Load

        LocateForm(Me, Xloc, 70, Yloc, 35)                              ' centre the form

        ' The context file is loaded first here and written back last on save, after the other
        ' stores.
        LoadCtxFile()                                                   ' load the present contest.ctx file
        ' Raised before any radio is set below, so Timer_RadChanged_Tick ignores the changes Load
        ' itself makes. The text boxes have no such guard and still call FormDataUpdated as they
        ' are filled, which is why Shown clears IsUpdated afterwards.
        NotNow = True

        GetFiledRTSdata("RTS_Setup")                                    ' get the file contents and put into memory variables
        ' SetPanels works from the stored ftp_type before the boxes are filled. With NotNow set,
        ' the radio change it makes does not run the radio handler's logic.
        SetPanels()                                                     ' set the current settings (server or target folder)

        Txt_ServerDomain.Text = ftp_host                                ' get the domain name
        Txt_ServerFolder.Text = ftp_folder                              ' get the ftp folder
        Txt_UserName.Text = ftp_username                                ' get the username
        Txt_Password.Text = ftp_password                                ' get the password
        Txt_FtpPort.Text = ftp_portnum                                  ' display the stored port number
        Lab_TargetFolder.Text = tablet_localnet                         ' get the (e.g. local) target folder


        Select Case ftp_actpsv                                          ' if ftp_actpsv has the value ...
            Case "A"
                Chk_Active.Checked = True                               ' "A" - set to Active
            Case Else
                Chk_Active.Checked = False                              ' "P" - set to Passive OR BLANK
        End Select                                                      ' (use P or blank as passive default)

        ' A blank stored cache falls back to the cache subfolder of DirWork, and that default is
        ' written out with the rest on the next save.
        If tablet_cache = "" Then tablet_cache = DirWork & "/cache"     ' get the (e.g. local) package cache
        Lab_PackageCache.Text = tablet_cache                            ' display the cache location

        Txt_HashCode.Text = tablet_hash                                 ' display the tablet hash code (16 hex chrs)

        ' The caption is set to the hidden state and the click handler is run once. That flips the
        ' caption to "abc" and masks the password, so the form always opens with the password
        ' hidden.
        Btn_PwReveal.Text = "•••"                                       ' hide the password
        Btn_PwReveal_Click(sender, e)

        ' Rad_Server's handler restores this value when it is an FTP type, else uses "F", so switching to LAN
        ' and back keeps the stored type.
        WasFtpType = ftp_type                                           ' was the URI (F)TP an FTP or a (L)AN type 
        ' Only an upper-case "F" selects the server radio here. Any other value, blank included,
        ' selects the target folder radio.
        Select Case ftp_type
            Case "F"
                Rad_Server.Checked = True
            Case Else
                Rad_TargetFolder.Checked = True
        End Select

        ' Runs after the radios are set, so the enabled state of the boxes matches the chosen
        ' mode.
        SetTopAreaFocus()                                               ' if (L) AN selected then gray-out ftp URI boxes

        RestartTestItems()
        SetTheHeaderStripColours(Me)                                    ' set the colours in the HdrStrip Labels

        ' The timer stays stopped until a round-trip test succeeds. It then clears the green
        ' results after 3000 ms, that is 3 seconds.
        Timer_ResetTestItems.Interval = 3000
        Timer_ResetTestItems.Stop()

    End Sub
    '#####################################################################################################################################################################000
    Private Sub Frm_RemoteFilesServerSetup_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' DoEvents lets change events still queued from Load run first. Only then are IsUpdated
        ' cleared and the Save button reset, so the filled-in values do not count as unsaved
        ' edits. NotNow is lowered last, and from then on radio changes are handled.
        My.Application.DoEvents()
        Threading.Thread.Sleep(100)
        IsUpdated = False
        OutputOn_SaveOff(Btn_Save, Nothing)
        NotNow = False

    End Sub
    '#####################################################################################################################################################################000
    Private Sub SetPanels()

        ' Accepts "F" or "f" for FTP; every other value, including blank and "L", shows the
        ' network folder panel. Setting a radio to the value it already has raises no
        ' CheckedChanged event, so calls from the radio handler do not loop.
        If ftp_type = "F" Or ftp_type = "f" Then                ' if we're using FTP then set the FTP panel and grey-out the target folder boxes

            Rad_Server.Checked = True                           ' set the radio to FTP
            ' The active panel gets the light cyan colour and is enabled, while the other is
            ' greyed and disabled. The Else branch mirrors this.
            Panel_Server.BackColor = Color.FromArgb(192, 255, 255)
            Panel_NetFolder.BackColor = Color.Gainsboro

            Panel_Server.Enabled = True
            Panel_NetFolder.Enabled = False

            Lab_TargetFolder.ForeColor = Color.Gray

            HdrStrip_1.Text = "   1. Set the Remote Server URI and optional Sub-Folder"

        Else

            Rad_TargetFolder.Checked = True                     ' set the radio to Target Folder
            Panel_Server.BackColor = Color.Gainsboro
            Panel_NetFolder.BackColor = Color.FromArgb(192, 255, 255)

            Panel_Server.Enabled = False
            Panel_NetFolder.Enabled = True

            Lab_TargetFolder.ForeColor = Color.DarkBlue

            HdrStrip_1.Text = "   1. Set the target Folder on your Network"

        End If

    End Sub
    '#########################################################################################################################################################################################################################################


#Region "Top Panel: Establish visibility and control behaviour"


    '#####################################################################################################################################################################000
    Private Sub SetTopAreaFocus()

        ' Ensures one mode is always chosen: with neither radio checked, server mode is taken as
        ' the default.
        If Rad_Server.Checked = False And Rad_TargetFolder.Checked = False Then
            Rad_Server.Checked = True
        End If

        ' Only the enabled state changes here. SetPanels handles the colours and header text, so
        ' callers run both.
        If Rad_Server.Checked = True Then

            Lab_WebSubFolder.Enabled = True                             ' Enable web and Ftp boxes, disable LAN boxes
            Txt_ServerDomain.Enabled = True
            Txt_ServerFolder.Enabled = True
            Lab_UserName.Enabled = True
            Txt_UserName.Enabled = True
            Lab_Password.Enabled = True
            Txt_Password.Enabled = True
            Btn_RoundTripTest.Enabled = True
            Lab_Test1.Enabled = True
            Lab_Test2.Enabled = True
            Lab_Test3.Enabled = True
            Lab_Test4.Enabled = True
            Lab_Test5.Enabled = True
            Lab_Test6.Enabled = True

            Lab_TargetFolder.Enabled = False
            Btn_BrowseNetworkFolder.Enabled = False


        Else

            Lab_WebSubFolder.Enabled = False                    ' Disable web and Ftp boxes, enable LAN boxes
            Txt_ServerDomain.Enabled = False
            Txt_ServerFolder.Enabled = False
            Lab_UserName.Enabled = False
            Txt_UserName.Enabled = False
            Lab_Password.Enabled = False
            Txt_Password.Enabled = False
            Btn_RoundTripTest.Enabled = False
            Lab_Test1.Enabled = False
            Lab_Test2.Enabled = False
            Lab_Test3.Enabled = False
            Lab_Test4.Enabled = False
            Lab_Test5.Enabled = False
            Lab_Test6.Enabled = False

            Lab_TargetFolder.Enabled = True
            Btn_BrowseNetworkFolder.Enabled = True

        End If

    End Sub
    '#####################################################################################################################################################################000
    Private Sub Btn_PwReveal_Click(sender As Object, e As EventArgs) Handles Btn_PwReveal.Click

        ' The caption names the state the next click will produce. It reads "abc" while the
        ' password is masked and "•••" while it is shown in plain text. Setting PasswordChar to
        ' ChrW(0) removes the masking character.
        Select Case Btn_PwReveal.Text

            Case "•••"                                      ' hide
                Btn_PwReveal.Text = "abc"
                Txt_Password.UseSystemPasswordChar = True
                Txt_Password.PasswordChar = "●"c

            Case Else                                       ' reveal
                Btn_PwReveal.Text = "•••"
                Txt_Password.UseSystemPasswordChar = False
                Txt_Password.PasswordChar = ChrW(0)

        End Select

        ' Repaints the box at once with the new masking.
        Txt_Password.Refresh()

    End Sub
    '#####################################################################################################################################################################000
    Private Sub Act_Passive_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_Active.CheckedChanged

        ' The checkbox means active mode, so the stored flag is its inverse: checked gives
        ' UsePassiveFTP False. The same CheckedChanged event also reaches the shared text-change
        ' handler, which marks the form dirty.
        If Chk_Active.Checked = True Then
            UsePassiveFTP = False
        Else
            UsePassiveFTP = True
        End If

    End Sub
    '#####################################################################################################################################################################000
    Private Sub ShowSaveList(sender As Object, e As MouseEventArgs) Handles Btn_Save.MouseMove

        ' The list opens over the Save button on mouse movement, and only while it is hidden, so
        ' one MouseLeave handler is added per showing. HideSaveList detaches that handler again,
        ' so handlers do not pile up.
        If Not SaveList.Visible Then
            SaveList.Show(Btn_Save, 0, 0)
            AddHandler SaveList.MouseLeave, AddressOf HideSaveList
        End If

    End Sub
    '#####################################################################################################################################################################000
    Private Sub HideSaveList(sender As Object, e As EventArgs)

        RemoveHandler SaveList.MouseLeave, AddressOf HideSaveList
        SaveList.Hide()

    End Sub
    '#####################################################################################################################################################################000
    Private Sub RestartTestItems()                  ' reset the network test activity

        ' Puts every test item back to the not-yet-passed state: dark red labels, only the red
        ' indicator visible and an empty progress bar. It is called on load, after folder changes,
        ' after a save, at the start of each test and by the reset timer.
        Btn_RoundTripTest.ForeColor = Color.DarkRed
        Lab_Test1.ForeColor = Color.DarkRed
        Lab_Test2.ForeColor = Color.DarkRed
        Lab_Test3.ForeColor = Color.DarkRed
        Lab_Test4.ForeColor = Color.DarkRed
        Lab_Test5.ForeColor = Color.DarkRed
        Lab_Test6.ForeColor = Color.DarkRed

        Pbox_Green.Visible = False
        Pbox_RedGreen.Visible = False
        Pbox_Red.Visible = True

        ProgBar.Maximum = 100
        ProgBar.Value = 0

    End Sub
    '#####################################################################################################################################################################000
    Private Sub Btn_BrowseNetworkFolder_Click(sender As Object, e As EventArgs) Handles Btn_BrowseNetworkFolder.Click
        ' tx1 is passed by reference. If the dialog is cancelled or the path is rejected, it comes
        ' back equal to the label text and nothing is marked as changed.
        Dim tx1 As String = Trim(Lab_TargetFolder.Text)
        DoBrowsing(tx1)                                   ' browse to get folder path
        If tx1 = Trim(Lab_TargetFolder.Text) Then Exit Sub
        Lab_TargetFolder.Text = tx1
        FormDataUpdated()
        RestartTestItems()                                ' reset the network test activity
    End Sub
    '#########################################################################################################################################################################################################################################
    Private Sub Btn_BrowseTabStore_Click(sender As Object, e As EventArgs) Handles Btn_BrowseTabStore.Click
        ' Same pattern for the package cache folder. A new cache folder also resets the test
        ' results, because the test downloads into that folder.
        Dim tx1 As String = Trim(Lab_PackageCache.Text)
        DoBrowsing(tx1)                                   ' browse to get folder path
        If tx1 = Trim(Lab_PackageCache.Text) Then Exit Sub
        Lab_PackageCache.Text = tx1
        FormDataUpdated()
        RestartTestItems()                                ' reset the network test activity
    End Sub
    '#########################################################################################################################################################################################################################################
    Private Sub DoBrowsing(ByRef tx1 As String)         ' do the actual browsing for this Form

        ' The dialog starts at the current path, or at My Documents when the path is empty.
        Dim FolderBrowser As New FolderBrowserDialog

        Dim WasPath As String = tx1
        If tx1 = "" Then FolderBrowser.SelectedPath = My.Computer.FileSystem.SpecialDirectories.MyDocuments Else FolderBrowser.SelectedPath = tx1

        If FolderBrowser.ShowDialog() = DialogResult.OK Then

            ' Any non-empty selection is length-checked. A 201-character path, for example, shows
            ' the message and restores WasPath, so the caller sees no change.
            tx1 = FolderBrowser.SelectedPath

            If tx1 > "" Then
                If Len(tx1) > 200 Then
                    Msg_Text = "Path too long ..."
                    Msg_Text = Msg_Text & "¦Sorry - the max length of the folder path is 200 characters."
                    Msg_Text = Msg_Text & "¦Please use an alternative location!"
                    Msg_BtnTxt = "O"
                    Msg_BtnDlg = "Y"
                    Msg_Type = "I"

                    ShowMessage(Me)
                    tx1 = WasPath
                Else
                End If
            End If

        Else
        End If

    End Sub
#End Region
    '#########################################################################################################################################################################################################################################
#Region "Save the data"

    '#####################################################################################################################################################################000
    Private Sub Btn_SaveStay_Click(sender As Object, e As EventArgs) Handles SaveStay.Click

        ' Lab_NumHexChrs is kept equal to the length of the hash box by its TextChanged handler,
        ' so a save is refused unless exactly 16 characters are entered. A 15-character code shows
        ' "15" and fails here.
        If Lab_NumHexChrs.Text <> "16" Then
            Msg_Text = "The Hash Code is missing or incorrect ..."
            Msg_Text = Msg_Text & "¦The full 16-chr Hash Code must be set before you can save"
            Msg_Text = Msg_Text & "¦this data. Please obtain a copy of this code and try again."

            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            ShowMessage(Me)

            ' OK is the shared result read by Btn_SaveClose_Click and FormIsClosing; False keeps
            ' the form open.
            OK = False                                              ' return values
        Else

            ' An empty network folder blocks the save only in LAN mode; in FTP mode the folder may
            ' stay blank.
            If Rad_TargetFolder.Checked And Lab_TargetFolder.Text = "" Then

                Msg_Text = "No target folder ..."
                Msg_Text = Msg_Text & "¦The network target folderv must be set before you can"
                Msg_Text = Msg_Text & "¦save this data. Please browse to set this and try again."
                Msg_BtnTxt = "O"
                Msg_BtnDlg = "Y"
                Msg_Type = "I"
                ShowMessage(Me)

                OK = False                                              ' return values

            Else

                ' Control values are copied back into the shared variables only after both checks
                ' have passed, so a refused save changes none of them here.
                ftp_host = Trim(Txt_ServerDomain.Text)                  ' host domain name
                ftp_folder = Trim(Txt_ServerFolder.Text)                ' Ftp folder

                ' The mode is saved as "F" or "L" and the active flag as "A" or "P", the same
                ' codes Load reads back.
                If Rad_Server.Checked Then
                    ftp_type = "F"
                Else
                    ftp_type = "L"
                End If

                If Chk_Active.Checked Then
                    ftp_actpsv = "A"
                Else
                    ftp_actpsv = "P"
                End If

                ' tablet_interval is not edited on this form. A blank value becomes "60", so it is
                ' never blank after a save.
                If Trim(tablet_interval) = "" Then                      ' set the default to 60 secs if blank
                    tablet_interval = "60"
                End If

                ftp_username = Trim(Txt_UserName.Text)                  ' the username
                ftp_password = Trim(Txt_Password.Text)                  ' the password
                ' The port number is stored as typed, without trimming.
                ftp_portnum = Txt_FtpPort.Text                          ' the port number
                tablet_localnet = Trim(Lab_TargetFolder.Text)           ' the folder path - if a network drive
                tablet_cache = Trim(Lab_PackageCache.Text)              ' the tablet cache - must be a local drive
                ' The file written next gets the lower-case form of the code, as do PutX and
                ' the box below.
                tablet_hash = LCase(Txt_HashCode.Text)                  ' the hash code

                PutFiledRTSdata()                                       ' put the data into the Ftp.ini file in the aerobatics folder

                PutX("tablet_hashcode", tablet_hash)
                ' Writing the box raises TextChanged, which calls FormDataUpdated and sets
                ' IsUpdated. This must come before IsUpdated is cleared on the next lines, or the
                ' form would stay marked as unsaved.
                Txt_HashCode.Text = tablet_hash                         ' reflect any changes to lower case

                IsUpdated = False                                       ' no unsaved data
                OutputOn_SaveOff(Btn_Save, Nothing)
                RestartTestItems()

                ' The context file is written last, after the hash code has been passed to PutX.
                SaveCtxFile()                                           ' save all the contents back to disk

                OK = True                                               ' return values

            End If
        End If

    End Sub
    '#####################################################################################################################################################################000
    Private Sub Btn_SaveClose_Click(sender As Object, e As EventArgs) Handles SaveClose.Click

        ' Reuses the full save path. The form closes only when that save set OK to True, so a
        ' refused save leaves it open with its message shown.
        Btn_SaveStay_Click(sender, e)

        If OK Then Me.Close()

    End Sub
    '#####################################################################################################################################################################000
    Private Sub FormIsClosing(sender As Object, e As System.EventArgs) Handles Me.FormClosing

        ' Unsaved edits prompt through SaveUpdatesYN, and answering no closes without saving. A
        ' save attempt that fails its checks cancels the close so the user can correct the entry.
        If IsUpdated Then
            ' e is declared as plain EventArgs here, so it is cast to cancel the close when the save
            ' is refused.
            If SaveUpdatesYN() Then
                Btn_SaveStay_Click(sender, e)
                If Not OK Then
                    DirectCast(e, FormClosingEventArgs).Cancel = True
                    Exit Sub
                End If
            End If
        End If
        ' The two info windows are closed together with this form.
        Frm_InfoRemoteTabletReview.Close()
        Frm_InfoRemoteTabletURI.Close()

    End Sub
#End Region
    '#########################################################################################################################################################################################################################################
    Private Sub Btn_Help_Click(sender As Object, e As EventArgs) Handles Pbx_Help.Click
        ' The help window goes to the right of this form unless it would run past the screen
        ' width; in that case it goes to the left with a 30-pixel gap. For example, Left 500 and
        ' Width 800 give 1300. With a 400-wide info form on a 1600-wide screen, 1700 overflows, so
        ' Xinf becomes 500 - 400 - 30 = 70.
        Xinf = Me.Left + Me.Width
        Yinf = Me.Top
        If Xinf + Frm_InfoRemoteTabletURI.Width > LCD.Width Then Xinf = Me.Left - Frm_InfoRemoteTabletURI.Width - 30
        Frm_InfoRemoteTabletURI.Show()
    End Sub
    '#########################################################################################################################################################################################################################################
#Region "Manage change of URI to local (L) AN or (F)TP"

    '#########################################################################################################################################################################################################################################
    Private Sub Timer_RadChanged_Tick(sender As Object, e As EventArgs) Handles Rad_Server.CheckedChanged
        ' Despite its name, this handles the server radio's CheckedChanged and runs whenever that
        ' radio is checked or cleared. Returning to FTP restores WasFtpType when it was "F" or
        ' "f", otherwise it uses "F". Leaving FTP sets "L".
        If NotNow Then Exit Sub
        If Rad_Server.Checked Then
            If WasFtpType = "F" Or WasFtpType = "f" Then ftp_type = WasFtpType Else ftp_type = "F"
        Else
            ftp_type = "L"
        End If

        SetPanels()                                         ' set the current settings (server or target folder)
        SetTopAreaFocus()                                   ' if (L) AN selected then gray-out ftp URI boxes
        FormDataUpdated()                                   ' update the data area to save or not
    End Sub
    '#########################################################################################################################################################################################################################################
#End Region
    '#########################################################################################################################################################################################################################################
#Region "Look for changes in textboxes or radiobuttons"

    '#####################################################################################################################################################################000
    Private Sub Txt_ServerDomain_TextChanged(sender As Object, e As EventArgs) Handles Txt_ServerDomain.TextChanged, Txt_ServerFolder.TextChanged, Txt_UserName.TextChanged, Txt_Password.TextChanged,
        Txt_HashCode.TextChanged, Chk_Active.CheckedChanged, Txt_FtpPort.TextChanged

        ' One handler serves every editable box and the active checkbox, and each change just
        ' marks the form dirty. Txt_HashCode and Chk_Active also have their own handlers, which
        ' run as well.
        FormDataUpdated()
    End Sub
    '#####################################################################################################################################################################000
    Private Sub FormDataUpdated()
        ' Marks the data as unsaved. IsUpdated drives the save prompt on closing, and
        ' SaveOn_OutputOff switches the Save button's state.
        IsUpdated = True
        SaveOn_OutputOff(Btn_Save, Nothing)
    End Sub
#End Region
    '#########################################################################################################################################################################################################################################
#Region "Carry out a 'system round-trip' test of file transfers - actually local to Ftp and back again"

    '#####################################################################################################################################################################000
    Private Sub Btn_TestTransfer_Click(sender As Object, e As EventArgs) Handles Btn_RoundTripTest.Click

        ' PassiveFTP serves only as the value True in the Select Case below, so a checked Active
        ' box gives "A" and an unchecked one "P".
        Dim PassiveFTP As Boolean = True
        Dim TestOutput As String
        Dim TestInput As String

        RestartTestItems()
        ' The test downloads into the cache folder shown on the form, which need not have been
        ' saved yet.
        Dim LocalCache As String = Lab_PackageCache.Text

        Try

            Pbox_Red.Location = New Point(481, 180)             ' line up the red rbg file and display
            Pbox_Red.Visible = True

            ProgBar.Value = 8

            ' The test takes the box values as typed, untrimmed, and writes them into the shared
            ' ftp variables before connecting. Those variables then hold the tested values even if
            ' the form is closed without saving.
            ftp_host = Txt_ServerDomain.Text                    ' the four essentials ...
            ftp_folder = Txt_ServerFolder.Text
            ftp_username = Txt_UserName.Text
            ftp_password = Txt_Password.Text
            ftp_portnum = Txt_FtpPort.Text                      ' the port number

            Select Case Chk_Active.Checked                      ' get the passive / active value (checked = active = True)
                Case PassiveFTP
                    ftp_actpsv = "A"                            ' actv  
                Case Else
                    ftp_actpsv = "P"                            ' passive
            End Select

            ' ConnectFtp sets OK. When it is False, the lights go red and the sub exits, and the
            ' Finally block still closes Myftp.
            Myftp = New Ftp                                     ' set new login on server
            ConnectFtp(sender, e, Myftp)                        ' a new test for this Form
            If Not OK Then
                SetLightsToRed()                                ' exit straight back if no server
                Application.DoEvents()

                Exit Sub
            End If

            ' Removing any leftover remote copy first means the download below can only return
            ' what this run uploaded.
            If Myftp.FileExists("testfile_sent.txt") Then       ' if the file 'testfile_sent.txt' is there, delete it
                Myftp.DeleteFile("testfile_sent.txt")           ' delete the main file on the net
            End If

            ' The local testfile.txt in DirAppc is uploaded as testfile_sent.txt. Progress then
            ' steps through 22, 42, 56, 80 and finally 100 as each stage passes.
            Myftp.Upload("testfile_sent.txt", DirAppc & "/testfile.txt")
            Lab_Test2.ForeColor = Color.DarkGreen              ' set the green tick
            Pbox_Red.Visible = False                            ' hide the red area
            Pbox_RedGreen.Location = New Point(481, 180)        ' set the green / red area
            Pbox_RedGreen.Visible = True

            ProgBar.Value = 22
            Me.Refresh()

            ' A leftover local copy is deleted so the comparison reads the fresh download.
            If My.Computer.FileSystem.FileExists(LocalCache & "/testfile_retrieved.txt") Then My.Computer.FileSystem.DeleteFile(LocalCache & "/testfile_retrieved.txt")

            Myftp.Download("testfile_sent.txt", LocalCache & "/testfile_retrieved.txt")    ' download the current server file

            Lab_Test3.ForeColor = Color.DarkGreen               ' set the green tick

            ProgBar.Value = 42
            Me.Refresh()

            TestInput = System.IO.File.ReadAllText(DirAppc & "/testfile.txt")        ' read the original test data (we will compare with returned file)
            TestOutput = System.IO.File.ReadAllText(LocalCache & "/testfile_retrieved.txt") ' read the downloaded test data (we will compare with returned file)

            ' The whole texts are compared. On a mismatch the sub stops at 56 with the red/green
            ' indicator showing, and both copies stay in place until the next run deletes them.
            If TestOutput <> TestInput Then ' if the data that has been sent has been corrupted then stop here
                ProgBar.Value = 56
                Me.Refresh()

                Msg_Text = "File bent ..."
                Msg_Text = Msg_Text & "¦The returned file is corrupted!"
                Msg_BtnTxt = "O"
                Msg_BtnDlg = "Y"
                Msg_Type = "I"

                ShowMessage(Me)
                Exit Sub

            End If

            Lab_Test4.ForeColor = Color.DarkGreen               ' set the green tick
            ProgBar.Value = 56
            Me.Refresh()

            Myftp.DeleteFile("testfile_sent.txt")               ' delete the main file on the net
            Lab_Test5.ForeColor = Color.DarkGreen               ' set the green tick
            ProgBar.Value = 80
            Me.Refresh()

            My.Computer.FileSystem.DeleteFile(LocalCache & "/testfile_retrieved.txt")

        Catch ex As Exception
            Msg_Text = "FTP system failure ..."
            Msg_Text = Msg_Text & "¦The ftp connection has failed for an unknown reason - please try again later."
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            ShowMessage(Me)

            Exit Sub
        Finally
            ' Finally runs on every exit from the Try, including the Exit Sub statements, so the
            ' connection is closed on every path.
            MyftpClose(Myftp)
        End Try

        ' Reached only when every step has passed. The timer started last clears the results 3
        ' seconds later.
        DoSound("ting")
        Lab_Test6.ForeColor = Color.DarkGreen                   ' set the green tick
        Pbox_RedGreen.Visible = False
        Pbox_Green.Location = New Point(481, 180)               ' set the green / red area
        Pbox_Green.Visible = True
        ProgBar.Value = 100
        Btn_RoundTripTest.ForeColor = Color.DarkGreen
        Timer_ResetTestItems.Start()

    End Sub
    '#####################################################################################################################################################################000
    Private Sub SetLightsToRed()
        ' All three indicators share one location, so showing only the red one replaces whichever
        ' was visible.
        Pbox_RedGreen.Visible = False
        Pbox_Green.Visible = False
        Pbox_Red.Location = New Point(481, 180)                 ' set the green / red area
        Pbox_Red.Visible = True
        Application.DoEvents()

    End Sub
    '#####################################################################################################################################################################000
    Private Sub TimerResetTestItems(sender As Object, e As EventArgs) Handles Timer_ResetTestItems.Tick
        ' Stopping first makes the timer fire just once per successful test.
        Timer_ResetTestItems.Stop()

        RestartTestItems()

    End Sub
#End Region
    '#########################################################################################################################################################################################################################################
#Region "Remote system overview"
    '#########################################################################################################################################################################################################################################
    Private Sub Btn_RemoteOverview_Click(sender As Object, e As EventArgs) Handles Btn_RemoteOverview.Click

        ' Same placement rule as the help window, with a 15-pixel gap on either side.
        Xinf = Me.Left + Me.Width + 15
        Yinf = Me.Top
        If Xinf + Frm_InfoRemoteTabletReview.Width > LCD.Width Then Xinf = Me.Left - Frm_InfoRemoteTabletReview.Width - 15
        Frm_InfoRemoteTabletReview.Show()

    End Sub
    '#########################################################################################################################################################################################################################################
#End Region
    '#########################################################################################################################################################################################################################################
#Region "Hash code entry"
    ''####################################################################################################################################################################
    Private Sub Txt_HashCode_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt_HashCode.KeyPress

        ' Backspace (code 8) is always let through so entries can be corrected. Other keys pass
        ' only if their lower-case form is a hex digit: "A" becomes "a" and is accepted as typed,
        ' while "g" is rejected.
        If Asc(e.KeyChar) = 8 Then
        Else

            ' LCase lets upper-case A-F through. Save stores the lower-case form.
            If InStr("0123456789abcdef", LCase(e.KeyChar)) = 0 Then e.Handled = True                    ' disallow keypresses not in list
        End If
    End Sub
    '#########################################################################################################################################################################################################################################
    Private Sub Lab_Txt_HashCode_TextChanged(sender As Object, e As EventArgs) Handles Txt_HashCode.TextChanged

        ' The count shown here is what Save compares with "16", so this label decides whether the
        ' code's length passes.
        Dim LenCode As Integer
        LenCode = Len(Txt_HashCode.Text)
        Lab_NumHexChrs.Text = CStr(LenCode)
        FormDataUpdated()

    End Sub
#End Region
    '#########################################################################################################################################################################################################################################
End Class
