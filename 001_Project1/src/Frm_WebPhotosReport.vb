Public Class Frm_WebPhotosReport

    '**************************************************************************
    '**************************************************************************
    '** This form loads and updates the settings used to make the web
    '** photos page, and opens the upload manager for the defined web site.
    '** The source and destination of the files is defined within this
    '** file for the input and output of data.
    '**************************************************************************

    'Setting the variables used here
    Friend OutputFilename As String
    Friend PageHeader As String
    Friend Rmaster As String
    Friend IsUpdated As Boolean

    'Form construction, joining the make and preview handlers
    Public Sub New()

        InitializeComponent()

        ' Wired here, not by a Handles clause, so the button and the menu item share one handler.
        ' Adding a Handles clause as well would run it twice per click.
        AddHandler Btn_Proceed.Click, AddressOf Btn_Proceed_Click
        AddHandler ToolStrip_MakePreviewPage.Click, AddressOf Btn_Proceed_Click

    End Sub

    'Form initialisation!
    Private Sub Frm_WebPhotoPageGenerator_Load(sender As Object,
                                               e As EventArgs) Handles MyBase.Load

        ' ReportMaster is the key prefix, so the keys read below are "web_photofilepath" and
        ' "web_photoheader". SaveTheData writes those same literal keys, and the two must stay in
        ' step or saved values won't reload.
        Dim ReportMaster As String
        Dim StoredText As String

        'Set the location of this form
        LocateForm(Me, Xloc, 70, Yloc, 35)

        'Load contest details
        LoadCtxFile()

        'Show the Contest name in the Report Title Box (Topmost label!)
        Lab_ReportTitle.Text = NameEvent

        'Setting the web target folder name and path
        GetStoredWSFpath()
        PutWSFintoTextBox(Lab_WebStoreFolder.Text)

        'Set the output filename in the text-box Txt_OutputFileName
        ReportMaster = "web_photo"
        StoredText = GetX(ReportMaster & "filepath")
        ' VB string comparison treats Nothing as "", so a missing entry also takes the Else branch
        ' and leaves the box empty.
        If StoredText > "" Then
            Txt_OutputFileName.Text = StoredText
        Else
            Txt_OutputFileName.Text = ""
        End If

        'Set the page header in the Txt_PageHeader box
        StoredText = GetX(ReportMaster & "header")
        If StoredText > "" Then
            Txt_PageHeader.Text = StoredText
        Else
            Txt_PageHeader.Text = ""
        End If

        'Set overall status
        If Lab_WebStoreFolder.Text = "Browse to set folder ..." Or
                   Trim(Txt_OutputFileName.Text) = "" Then
            ' The literal "Browse to set folder ..." marks an unset folder here, in the browse
            ' handler and in SaveTheData. Any change to the wording must be made in all three
            ' places.
            Btn_Proceed.Enabled = False
            Btn_Upload.Enabled = False
            Btn_Upload.Enabled = False
        Else
            Btn_Proceed.Enabled = True
            Btn_Upload.Enabled = True
            Btn_Upload.Enabled = True
        End If

        'Checking the state of the Nat flags setting
        DoFlagSettings()

        'Set the Save And Preview Status
        SetSaveAndPreviewStatus(sender, e)

        'Reset the updated flag
        IsUpdated = False

    End Sub

    'Subroutine to check and amend the flags setting
    Private Sub DoFlagSettings()
        ' Mid is 1-based and returns "" when Flags is shorter than 72 characters, so a short
        ' string shows flags as off.
        If Mid(Flags, 72, 1) = "Y" Then
            Chk_TeamFlagsOnOff.Checked = True
            ToolStrip_Flags.Text = "Team flags on - click to turn off"
            Chk_TeamFlagsOnOff.Text = "Team flags on - click to turn off"
        Else
            Chk_TeamFlagsOnOff.Checked = False
            ToolStrip_Flags.Text = "Team flags off - click to turn on"
            Chk_TeamFlagsOnOff.Text = "Team flags off - click to turn on"
        End If
        SetTheHeaderStripColours(Me)
    End Sub

    'Show a message to those using this for pre-2014 results
    Private Sub Me_Shown() Handles Me.Shown
        Pre_2014_WebDataMsg()
    End Sub

    'Set whether or not to show team flags on the individual flying order results
    Private Sub TeamFlagsOnOff_Click(sender As Object, e As EventArgs) _
                               Handles Chk_TeamFlagsOnOff.Click,
                                       ToolStrip_Flags.Click
        ' DoFlagSettings runs after this so the check box state and both texts are set from Flags.
        ' This overrides the tick the check box gave itself on the click.
        NatFlag_OnOrOff()

        'Now adjust the flags statuses
        DoFlagSettings()

    End Sub

    'Set the Web Results Folder name in Documents     
    Private Sub Btn_BrowseReportFolder_Click(sender As Object,
                                             e As EventArgs) _
                                             Handles Btn_BrowseReportFolder.Click

        'Do we already have a WSF master-file?
        If Lab_WebStoreFolder.Text <> "Browse to set folder ..." Then

            'Query revising the WSF path
            WSFqueryRevise()

            'If revision not required, exit
            If OK = False Then Exit Sub

        End If

        'Set the WSFpath to the nominated path
        CreateNewWSFpath(Lab_WebStoreFolder.Text)
        Lab_WebStoreFolder.BackColor = Color.PeachPuff

        'Set the overall status
        SetSaveAndPreviewStatus(sender, e)

    End Sub

    'When the OutputFile text is changed
    Private Sub Txt_OutputFileName_TextChanged(sender As Object, e As EventArgs) _
                                            Handles Txt_OutputFileName.TextChanged,
                                                    Txt_PageHeader.TextChanged

        'First, cope with the outputfilename
        If Txt_OutputFileName.Text <> OutputFilename Then

            'Set the integrity status
            OK = True

            'Clean the string
            FixBadChrs(Txt_OutputFileName.Text, False, True, False)

            'Check validity ...
            If OK = False Then
                ' The "¦" character splits the message into lines.
                Msg_Text = "Bad file-name ..."
                Msg_Text = Msg_Text & "¦Your filename must not include any of these characters:"
                Msg_Text = Msg_Text & "¦        < > ? [ ] : | * . \ / "
                Msg_BtnTxt = "O"
                Msg_BtnDlg = "Y"
                Msg_Type = "I"
                ShowMessage(Me)
                ' Leaving here skips SetSaveAndPreviewStatus, so the buttons keep whatever state
                ' they had before the bad entry.
                Exit Sub
            End If

        End If

        'Set the save-and-preview status
        SetSaveAndPreviewStatus(sender, e)

    End Sub

    'When the page header text is changed
    Private Sub Txt_PageHeader_TextChanged(sender As Object, e As EventArgs) _
                                  Handles Txt_PageHeader.TextChanged

        'Update page header
        If Txt_PageHeader.Text <> PageHeader Then
            ' PageHeader holds the last header seen, so a repeat event with the same text changes
            ' nothing.
            PageHeader = Txt_PageHeader.Text
            SetSaveAndPreviewStatus(sender, e)
            IsUpdated = True
        End If

    End Sub

    'Subroutine to set the Save and PreviewStatus
    Private Sub SetSaveAndPreviewStatus(sender As Object, e As EventArgs)

        'Set to allow Proceed to Make and Preview if all data given is present
        If WebStoreFolder > "" And
                   Txt_OutputFileName.Text > "" And
                   Txt_PageHeader.Text > "" Then

            'Set that target folder for the register list too
            TargRegListFolder = WebStoreFolder

            'Update the page twiddle
            IsUpdated = True

            'What we say
            Btn_Proceed.Enabled = True
            ' Both buttons are enabled only when the folder, file name and header are all
            ' non-empty. An empty or Nothing value in any of them disables both.
            Btn_Upload.Enabled = True
        Else
            Btn_Proceed.Enabled = False
            Btn_Upload.Enabled = False
        End If

    End Sub

    'This subroutine deals with any key down recognition anytime
    Private Sub AnyTime_KeyDown(sender As Object,
                                e As System.Windows.Forms.KeyEventArgs) _
                                Handles Me.KeyDown

        'First, get a possible response from the Any-Time keyboard strike sub which might end here ...
        Dim Response As String = HandleKeyDownResponse(sender, e)

        'Now we to do something with that possible response, starting with help ...
        If Response = "Help!" Then ShowHelpPage(Me.Name.ToString)

    End Sub

    'Help system access from the context menu item
    Private Sub HelpSystemToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) _
                               Handles ToolStrip_Instructions.Click,
                                       Pbx_Help.Click

        'Run the help system!
        ShowHelpPage(Me.Name.ToString)

    End Sub

    'Show the web-page upload manager   
    Private Sub Btn_UploadManager_Click(sender As Object, e As EventArgs) _
                                        Handles ToolStrip_UploadManager.Click

        'Get My position for return on completion
        GetMyPosition(Me)

        'Now show the Web Upload Manager form
        Frm_WebUploadManager.ShowDialog()

    End Sub

    'Store a back-up copy of the ctx file
    Private Sub Ctx_BackUpFile_Click(sender As Object, e As EventArgs) _
                               Handles Ctx_BackUpFile.Click

        'Make the backup
        MakeCtxBackup()

    End Sub

    'Subroutine to close this form
    Private Sub Ctx_Exit_Click(sender As Object, e As EventArgs)

        'Close this form ...
        Close()

    End Sub

    'Subroutine to allow a direct click to the page using the Overview button
    Private Sub Btn_WebSysOverview_Click(sender As Object, e As EventArgs)

        'View the screen
        ShowHelpPage(Me.Name.ToString)

    End Sub

    'Show the web upload manager
    Private Sub Btn_Upload_Click(sender As Object, e As EventArgs) Handles Btn_Upload.Click

        'Get My position for return on completion
        GetMyPosition(Me)

        'Now show the Web Upload Manager form
        Frm_WebUploadManager.ShowDialog()

    End Sub

    'Subroutine to allow a direct click to the page using the Overview button
    Private Sub Btn_WebSysOverview_Click_1(sender As Object, e As EventArgs) _
        Handles Btn_WebSysOverview.Click

        'View the screen
        ShowHelpPage(Me.Name.ToString)

    End Sub

    'Save the data currently held
    Private Sub SaveTheData(ByVal sender As Object, ByVal e As System.EventArgs)

        'Setting integrity OK status to "OK"
        OK = True

        'Check our baseline data state
        If Lab_WebStoreFolder.Text = "Browse to set folder ..." Then
            Msg_Text = "Data missing ..."
            Msg_Text = Msg_Text & "¦There isn't a valid Web Store Folder set - do you want to rectify that now?"
            Msg_BtnTxt = "Tes¦No"
            Msg_BtnDlg = "YN"
            Msg_Type = "I"
            If ShowMessage(Me) = "Y" Then
                CreateNewWSFpath(Lab_WebStoreFolder.Text)
            End If
        End If

        'If home-folder exists & is assigned create a WSF file for future use ... 
        If WebStoreFolder > "" Then StoreNewWSFpath()

        'Put the flag value into the variable & revised CTX file
        PutX("web_photofilepath", Txt_OutputFileName.Text)
        ' These keys must match the ones Load builds from "web_photo".
        PutX("web_photoheader", Txt_PageHeader.Text)

        'Setting the button option to enabled
        If Txt_OutputFileName.Text > "" And Txt_PageHeader.Text > "" Then
            ' IsUpdated is cleared only when both fields hold text. Otherwise the form stays
            ' marked as changed after saving.
            Btn_Proceed.Enabled = True
            Btn_Upload.Enabled = True

            'Once we've stored the data, reset the IsUpdated flag
            IsUpdated = False
        Else
            Btn_Proceed.Enabled = False
            Btn_Upload.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' SaveTheData runs first so its PutX values are set before the CTX file is rewritten. Closing
    ''' is never cancelled here, so both steps run on every close.
    ''' </summary>
    Private Sub Frm_WebPhotoPageGenerator_FormClosing(sender As Object, e As FormClosingEventArgs) _
                    Handles MyBase.FormClosing

        'Store the new file name
        SaveTheData(sender, e)

        'Store as a rewrite of the CTX file on closure
        SaveCtxFile()

    End Sub

    'Make the pilots' photos page in the Web Store Folder and show it
    Private Sub Btn_Proceed_Click(sender As Object, e As EventArgs)

        Dim Page As New System.Text.StringBuilder
        Dim Pname, Nat, Photo, WebPhoto, FlagFile, PageFile As String
        Dim Pno, Idx As Integer
        Dim Thumb As Image

        'Store the settings first, the page is made from them
        SaveTheData(sender, e)
        If WebStoreFolder = "" Or Not My.Computer.FileSystem.DirectoryExists(WebStoreFolder) Then
            CheckWebStoreFolderMessage()
            Exit Sub
        End If
        GetxFlags()
        GetxPilotCount()

        Page.Append("<html>" & vbCrLf & "<head>" & vbCrLf & "<meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8"">" & vbCrLf)
        Page.Append("<title>" & Txt_PageHeader.Text & "</title>" & vbCrLf & "<link rel=""stylesheet"" href=""style1.css"">" & vbCrLf & "</head>" & vbCrLf)
        Page.Append("<body>" & vbCrLf & "<h2>" & Txt_PageHeader.Text & "</h2>" & vbCrLf & "<p>" & NameEvent & "</p>" & vbCrLf & "<table>" & vbCrLf)

        'One cell per pilot with a photo: the photo as a thumbnail, the name, and the team flag when asked for
        For Pno = 1 To PilotCount
            Pname = Trim(CStr(GetxSomeName("pilot", Pno)))
            If Pname = "" Then Continue For
            ' withdrawn pilots only when the photo print formats show them (flag 21)
            If GetX("pilot" & CStr(Pno).PadLeft(3, "0"c) & "_active") <> "A" And Mid(Flags, 21, 1) <> "Y" Then Continue For
            Photo = CStr(GetX("pilot" & CStr(Pno).PadLeft(3, "0"c) & "_name1")) & " " & CStr(GetX("pilot" & CStr(Pno).PadLeft(3, "0"c) & "_name2"))
            FixBadChrs(Photo, False, False, False)
            If Not My.Computer.FileSystem.FileExists(DirPhot & "/" & Photo & ".jpg") Then Continue For
            WebPhoto = "photo_" & NameToHex(Photo) & "_l.jpg"
            Try
                Using Img As Image = Image.FromFile(DirPhot & "/" & Photo & ".jpg")
                    Thumb = Img.GetThumbnailImage(120, 168, Nothing, IntPtr.Zero)
                    Thumb.Save(WebStoreFolder & "/" & WebPhoto, System.Drawing.Imaging.ImageFormat.Jpeg)
                    Thumb.Dispose()
                End Using
            Catch ex As Exception
                Continue For
            End Try
            ResetUploadDriver(WebStoreFolder & "/" & WebPhoto, "")
            Nat = CStr(GetX("pilot" & CStr(Pno).PadLeft(3, "0"c) & "_nat"))
            FlagFile = ""
            If Mid(Flags, 72, 1) = "Y" And Nat > "" Then
                Idx = Array.IndexOf(Flag_TLA, Nat)
                If Idx > 0 Then
                    FlagFile = Flag_Name(Idx) & Flag_TLA(Idx) & "48.png"
                    CopyFileToTargetFolder(DirAppc & "/flags/" & FlagFile, WebStoreFolder)
                End If
            End If
            Page.Append("<tr><td><img src=""" & WebPhoto & """ width=""120"" height=""168""></td><td>" & Pname)
            If Nat > "" Then Page.Append(" (" & Nat & ")")
            If FlagFile > "" Then Page.Append("<br><img src=""" & FlagFile & """>")
            Page.Append("</td></tr>" & vbCrLf)
        Next
        Page.Append("</table>" & vbCrLf & "<p><small>" & SoftVer & "</small></p>" & vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf)

        PageFile = WebStoreFolder & "/" & Trim(Txt_OutputFileName.Text) & ".htm"
        ResetUploadDriver(PageFile, Page.ToString)
        FileTx(PageFile, Page.ToString)
        SendSupportFiles()

        'Show the page
        OpenWithHost(PageFile)

    End Sub

End Class
