' Prepares the web files explorer form when it loads and keeps its controls fitted when its size
' changes. On load it clears labels and both file list views, shows the form, then closes it if
' the web store folder is blank or CheckWebStoreFolderMessage leaves OK false. Otherwise it reads
' the flags, picks the all-files or new-files option, fills the local and remote lists, sets the
' sort directions, restores the saved height and shows the target folder.
Imports System.IO

Partial Public Class Frm_WebFilesExplorer
    Inherits System.Windows.Forms.Form

#Region " Webform Load Control Settings "
#End Region

#Region " Webform Load and Close "
    Private Sub Frm_FileSelector_Load(sender As Object, e As EventArgs) _
                                                                Handles MyBase.Load

        ' 'ftp_datashow' is to control display of ftpinfo
        ftp_datashow = False

        LocateForm(Me, Xloc, 75, Yloc, 50)

        Lab_WebStoreFolder.Text = WebStoreFolder
        Trigger = ""

        ' Local Intermediary File Names and Data Bar
        Lab_IntFileDataBlue.Text = ""

        ' Local Extension File Names and Data Bar
        Lab_ExtFileData.Text = ""

        ' Clear listboxes and ensure listbox column on/off 
        While Lstv_LocalFiles.Items.Count > 0
            ' Removing item 0 until the count reaches zero empties the list one item at a time.
            Lstv_LocalFiles.Items(0).Remove()
        End While

        While LstV_RemoteFiles.Items.Count > 0
            LstV_RemoteFiles.Items(0).Remove()
        End While

        Lab_EmptyLocalFolder.Visible = False
        Lab_EmptyServerFolder.Visible = False

        ' The form becomes visible before the folder check, so any message and close follow an
        ' already shown form.
        MyBase.Show()

        ' Ensure the Web Contest Reports target folder is defined
        If Trim(WebStoreFolder) = "" Then
            Msg_Text = "Web Contest Report target folder not established ...¦"
            Msg_Text += "¦You must set up and verify your online Results website server"
            Msg_Text += "¦details before you can operate this form!¦"
            Msg_Text += "¦On the Publish Results menu, go to -"
            Msg_Text += "¦   FTP > Establish your website ftp connection details"
            Msg_Text += "¦and Browse to set the Web Contest Reports target folder"
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "C"

            ShowMessage(Nothing)
            Me.Close()
            Exit Sub

        Else
            CheckWebStoreFolderMessage()
            ' OK is a shared flag set by CheckWebStoreFolderMessage; false means the form cannot
            ' work.
            If OK = False Then
                Me.Close()
                Exit Sub
            End If

        End If

        GetxFlags()

        ' Ctf flag 97 (1 to 6), is X_updateallftpimagefils
        Select Case Mid(Flags, 97, 1)
            ' Only "Y" at flag position 97 selects all files; any other character selects new
            ' files, as does a Flags string shorter than 97, where Mid returns an empty string.
            Case "Y"
                Me.Rad_AllFiles.Checked = True
            Case Else
                Me.Rad_NewFiles.Checked = True
        End Select

        GetFtpDataFileInfo("Explore")
        Avoid = True

        Refresh_LocalList(sender, e)
        Rebuild_RemoteList(sender, e)

        AutoWebUpload = False

        Lab_EmptyServerFolder.BackColor = Color.FromArgb(217, 255, 217)

        ' Set listviews to descending (UP arrow)sort sequence
        FileIntName_SortUp = True
        FileIntType_SortUp = True
        FileIntDate_SortUp = True
        FileIntSize_SortUp = True

        Menu_SortIntBlueToTop_Click(sender, e)

        FileExtName_SortUp = True
        FileExtType_SortUp = True
        FileExtDate_SortUp = True
        FileExtSize_SortUp = True

        ' The first load records the current height, and later loads restore it, which raises
        ' SizeChanged.
        If Ftp_ExPlFmHt = 0 Then
            Ftp_ExPlFmHt = Me.Height
        Else
            Me.Height = Ftp_ExPlFmHt
        End If

        Btn_ClearSelections_Click(sender, e)

        If FtpWsfFileInfo(9) > vbNullString Then
            ' Remove(0, 2) drops the first two characters, so the entry needs at least two.
            Lab_TargetFolder.Text = _
              FtpWsfFileInfo(9).Remove(0, 2) & "  -  "
        End If
        Lab_TargetFolder.Text &= ftp_folder

        SetUpDragBasis(sender, e)

    End Sub
#End Region

#Region " Screen Real Estate  "
    Private Sub Frm_FileSelector_SizeChanged(sender As Object, e As EventArgs) _
       Handles Me.SizeChanged
        ' Keeps the bottom panel 86 pixels above the form's lower edge and the lists 240 pixels
        ' shorter; a 600-pixel form puts the panel at y 514 and makes the lists 360 tall.
        Pan_Btm.Location = New Point(9, Me.Height - 86)
        Lstv_LocalFiles.Height = Me.Height - 240
        LstV_RemoteFiles.Height = Me.Height - 240
    End Sub

#End Region

End Class
