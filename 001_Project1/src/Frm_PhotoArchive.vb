' Exchanges people's photos between the local photo folder and an online FTP photo archive through
' a two-tab form. The export tab shows local photos as check-box tiles and uploads each checked
' one as a small thumbnail plus the full image. The import tab shows cached archive thumbnails,
' and from it one archive photo can be copied onto the person selected in the list view, or an
' archive photo can be deleted. Opening the import tab starts a worker thread that mirrors the
' archive thumbnails into a local cache; the thread reports through RefreshMsg, which a timer
' reads on the UI thread before drawing the panel. Archive file names are NameToHex of the
' lowercased person name, then a three-character team code, then "s.jpg" for the thumbnail or
' "b.jpg" for the full photo. Shared module state such as OK, Flags, the Msg_ fields, ImageNames
' and ImagesArchLocal carries results from one step to the next.
Imports Project1.Module_ftp
Imports System.Drawing
Imports System.IO
Imports Limilabs.FTP.Client
Imports System.Threading

Public Class Frm_PhotoArchive

    'All variable declarations are Friend so that they can be seen across the modules
    Friend FileBytes, SelBytes, ImpExp_Show As Integer
    ''' <summary>
    ''' A value of 1 or less selects the first-name sort, 2 the last-name sort, and anything else
    ''' the team sort.
    ''' </summary>
    Friend ExpSort, ImpSort As Integer
    ''' <summary>
    ''' PicsTtlNo and PicsBytesToGo are running totals of the checked export tiles. They change on
    ''' every check-box click and go back to zero whenever the export panel is rebuilt or cleared.
    ''' </summary>
    Friend PicsBytesToGo, PicsTtlNo, PicsBytesTtlSent As Integer
    ''' <summary>
    ''' HasP counts person rows whose first column starts with "●"; HasNoP counts all the other
    ''' rows.
    ''' </summary>
    Friend SendFile, Wbytes, HasP, HasNoP As Integer
    ''' <summary>
    ''' ArchIntPath is the local folder that caches archive thumbnails; ArchFolder is the archive
    ''' folder name passed to the credential setup and to the download.
    ''' </summary>
    Friend ArchIntPath, ArchFolder As String
    ''' <summary>
    ''' Filled from index 1 upward with names built from the archive's "b.jpg" files; slot 0 is left
    ''' unset.
    ''' </summary>
    Friend ArchNames(1) As String
    ''' <summary>
    ''' DelPhoto receives the context-menu name "person [TLA]" of a photo to delete, and NatClicked
    ''' receives the team label of the checked import tile. ChkBxClickedName is that tile's
    ''' check-box name, "Chk_" followed by the person's name.
    ''' </summary>
    Friend DelPhoto, ChkBxClicked, ChkBxClickedName, NatClicked As String
    ''' <summary>
    ''' One column per photo to upload: row 0 is the local full path, row 1 the archive base name
    ''' (hex name plus team), and row 2 the file name shown in the log.
    ''' </summary>
    Friend FilesToSend(1, 1) As String
    Friend Fname As String
    Friend Flist() As String
    Friend Fsize() As String
    Friend Nlist() As String
    Friend Pmsg As String
    ''' <summary>
    ''' Mailbox from the worker thread to the timer. It holds either a keyword such as "Lts4" or
    ''' "RefreshMsgOff", or any other text, which the timer shows in the refreshing label.
    ''' </summary>
    Friend RefreshMsg As String
    Friend PbarFact As Double
    ''' <summary>
    ''' FtpWkg is set while thumbnail downloads are under way.
    ''' </summary>
    Friend Abort, Big, PersonSelected, PhotoSelected, FtpWkg As Boolean
    Friend FlpExpCtrls As New Collection
    ''' <summary>
    ''' Holds the image that is shrunk into a thumbnail before upload.
    ''' </summary>
    Friend Bmp As Bitmap
    ''' <summary>
    ''' Latest archive listing. The UI methods replace it, and so does the worker thread; its count
    ''' feeds the "photos available" label.
    ''' </summary>
    Friend MyList As List(Of Limilabs.FTP.Client.FtpItem)
    ''' <summary>
    ''' Every FTP action of the UI creates a new client in this one field; the background refresh
    ''' has a client of its own.
    ''' </summary>
    Private Myftp As Limilabs.FTP.Client.Ftp

    Private Sub Frm_PhotoArchive_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Xloc and Yloc are saved and restored around LocateForm, so positioning this form leaves
        ' the shared values unchanged afterwards.
        Dim SaveXloc As Integer = Xloc
        Dim SaveYloc As Integer = Yloc
        LocateForm(Me, Xloc, 70, Yloc, 35)
        Xloc = SaveXloc
        Yloc = SaveYloc

        UpOrDn = ""
        SortAscend = True
        ' The opening tab is taken from ImpExp_Show; ArchiveTabChanged at the end of Load then
        ' fills whichever tab that is.
        Tab_ImpExpPhotos.SelectedIndex = ImpExp_Show
        ArchFolder = "photo_archive"
        ArchIntPath = DirWork & "/photoarchive_thumbs"
        PicsBytesToGo = 0
        PicsTtlNo = 0
        Lab_SourceFolder.Text = DirPhot
        ImageList_AddFlags(ImageList_NatFlags)

        'Set the local Export sort settings 
        If ExpSort <= 1 Then
            Rad_FnameExp.Checked = True

        ElseIf ExpSort = 2 Then
            Rad_LnameExp.Checked = True
        Else
            Rad_TeamExp.Checked = True
        End If

        'Set the local Import sort settings 
        If ImpSort <= 1 Then
            Rad_FnameImp.Checked = True

        ElseIf ImpSort = 2 Then
            Rad_LnameImp.Checked = True
        Else
            Rad_TeamImp.Checked = True
        End If

        Abort = False
        Pbx_TeamArch.Visible = False
        LstV_DoNothing = False
        Pan_PicAndFlagArch.BackgroundImage = Image.FromFile(DirAppc & "/DRARATIA-BgShPilotPicOnly.png")
        Pmsg = "Select a" & Chr(13) & Chr(10) &
               "person to" & Chr(13) & Chr(10) &
               "display the" & Chr(13) & Chr(10) &
               "photograph"
        ' Calling the clear handler puts the import side into its no-selection state and disables
        ' its buttons.
        Btn_ClearImpSelections_Click(sender, e)
        ShowUploadData()
        Lst_TxLog.Items.Clear()
        ' Both transmission indicators start in their red state: 0 for export, 3 for import.
        ShowTransLts(0)
        ShowTransLts(3)

        DoFlagSettings()
        ' The form is shown and painted before ArchiveTabChanged, because that call can block on
        ' FTP work.
        Me.Show()
        Me.Refresh()
        ArchiveTabChanged()
    End Sub

    Private Sub DoFlagSettings()
        GetxFlags()                                                                     'Get the personal preferences

        ' Character 26 of the preference string picks the list sort. Val of a blank or non-digit
        ' gives 0, which becomes 2 (first name); for example, "3" selects the last-name sort and
        ' "7" the team sort.
        Dim x As Integer = Val(Mid(Flags, 26, 1))
        If x = 0 Then x = 2

        Select Case x
            Case 1
                Rad_PnumList.Checked = True
            Case 2
                Rad_FnameList.Checked = True
            Case 3
                Rad_LnameList.Checked = True
            Case Else
                Rad_TeamList.Checked = True
        End Select


        'Establish the bar colours on the local form for the current teams
        SetTheHeaderStripColours(Me)
    End Sub

    Private Sub ArchiveTabChanged() Handles Tab_ImpExpPhotos.Click
        ' Index 0 is the import tab; any other index is treated as the export tab.
        Dim Item As Integer = Tab_ImpExpPhotos.SelectedIndex

        If Item = 0 Then
            Flp_Import.Visible = False
            Lab_NoTeamSetArch.Visible = False
            Lab_TLA_Arch.Text = ""
            Lab_RefreshingImp.Text = "Updating from the Archive" & Chr(13) & Chr(10) &
                        ". . . . ." & Chr(13) & Chr(10) &
                        "This may take a few moments"
            Lab_RefreshingImp.Refresh()
            Lab_PhotosAvailable.Text = "Getting info ..."
            Lab_PhotosAvailable.Refresh()
            Pbx_PilotArch.Image = Nothing
            Lab_NoPhotoArch.Text = Pmsg
            Lab_NoPhotoArch.Visible = True
            Lab_NoPhotoArch.Refresh()
            ' DoEvents lets the waiting labels paint before the list rebuild and the FTP work
            ' start.
            My.Application.DoEvents()

            RebuildImportListView()
            My.Application.DoEvents()
            ' This returns as soon as the worker thread starts; the import panel is drawn later by
            ' the timer, once RefreshMsg reaches "RefreshMsgOff" or "Nothing there!".
            UpdateIntStoreFromArchive()

        Else
            My.Application.DoEvents()
            ' Archive names are fetched first so the export tiles can mark the people who already
            ' have an archive photo.
            GetArchiveNames()
            ShowStoredPhotosToExport()

        End If
    End Sub

    Private Sub RebuildImportListView()
        ' GetPersonData fills TxStore3 with one column per person: row 0 is the marked name, and
        ' rows 1 to 3 fill the three sub-item columns.
        GetPersonData(LstV_ArchNames.Name)
        HasP = 0
        HasNoP = 0
        ' The list is rebuilt only when TxStore3's second upper bound is above 1; otherwise the
        ' existing rows stay.
        If UBound(TxStore3, 2) > 1 Then
            Dim LstItm As ListViewItem
            If LstV_ArchNames.Items.Count > 0 Then
                ' Removing item 0 once for each starting row empties the list.
                For i As Integer = 0 To LstV_ArchNames.Items.Count - 1
                    LstV_ArchNames.Items.Item(0).Remove()
                Next
            End If
            ' LstV_DoNothing stays raised while rows are being added and is lowered once the fill
            ' is done.
            LstV_DoNothing = True
            For i As Integer = 0 To UBound(TxStore3, 2)
                LstItm = LstV_ArchNames.Items.Add(TxStore3(0, i))
                LstItm.SubItems.Add(TxStore3(1, i))
                LstItm.SubItems.Add(TxStore3(2, i))
                LstItm.SubItems.Add(TxStore3(3, i))
                If TxStore3(0, i).StartsWith("●") Then
                    HasP += 1
                Else
                    HasNoP += 1
                End If
            Next
            LstV_DoNothing = False
            ' Clearing the sorter and then assigning a new one makes the list view sort the fresh
            ' rows again.
            LstV_ArchNames.ListViewItemSorter = Nothing
            LstV_ArchNames.ListViewItemSorter = New SortTheListView
            Lab_HavePhoto.Text = HasP
            Lab_HaveNoPhoto.Text = HasNoP
        End If
    End Sub

    Private Sub ShowStoredPhotosToExport()
        PicsBytesToGo = 0
        PicsTtlNo = 0
        PicsBytesTtlSent = 0
        Dim IMflg As Integer = 0
        Dim Url, Flag As Integer
        Dim NowNat As String
        Dim NothingMsg As String = "There are no images of people in this event in your " &
                                   "designated source folder!"
        Flp_Export.Visible = False
        ShowUploadData()
        Lab_RefreshingExp.Visible = True
        Lab_RefreshingExp.Text = "Making a list of your stored photos"
        Lab_RefreshingExp.Refresh()
        ' MakeStoredPhotoList fills ImageNames from column 1: row 0 is the name, rows 1 and 2 are
        ' the flags tested below, and row 3 is the team code; it is then sorted by the selected
        ' option.
        MakeStoredPhotoList()
        SortExportPics()
        Lab_RefreshingExp.Text = "Opening an ftp stream" & Chr(13) & Chr(10) &
                                 "to refresh the list of photos" & Chr(13) & Chr(10) &
                                 "now in the Archive"
        Lab_RefreshingExp.Refresh()
        Flp_Export.Controls.Clear()

        Lab_RefreshingExp.Text = "Building the Explorer panel with photos available from the Archive"
        Lab_RefreshingExp.Refresh()

        For i As Integer = 1 To UBound(ImageNames, 2)
            ' Only entries with "Y" in both rows 1 and 2 get a tile; IMflg counts them.
            If ImageNames(1, i) = "Y" And ImageNames(2, i) = "Y" Then
                IMflg += 1
                Dim NewNat As Boolean = False

                NowNat = ImageNames(3, i)
                If Rad_TeamExp.Checked Then

                    ' With the team sort, a header panel (flag, line and team name) goes in before
                    ' the first entry and wherever the team differs from the previous entry. The
                    ' first entry gets one only if its team compares above three spaces.
                    If i = 1 And ImageNames(3, 1) > "   " Then
                        NewNat = True
                    ElseIf i > 1 And NowNat <> ImageNames(3, i - 1) Then
                        NewNat = True
                    End If

                    If NewNat Then
                        Dim Fpan As New Panel
                        Dim Fpic_Flag As New PictureBox
                        Dim Flabl As New Label
                        Dim Fline As New Panel
                        Fpan.Width = 440
                        Fpan.Height = 40
                        Flag = System.Array.IndexOf(Flag_TLA, NowNat)
                        ' IndexOf returns -1 when the code is not found, and slot 0 is excluded as
                        ' well, so only codes at index 1 or above get a flag image and name.
                        If Flag >= 1 Then
                            Fpic_Flag.Width = 48
                            Fpic_Flag.Height = 40
                            Fpic_Flag.BorderStyle = BorderStyle.None
                            Fpic_Flag.Image = GetImage(DirAppc & "/flags/" & Flag_Name(Flag) & Flag_TLA(Flag) & "48.png")
                            Fpic_Flag.Visible = True
                            Flabl.Text = Flag_Name(Flag)
                            Flabl.ForeColor = Color.DarkBlue
                            Flabl.BackColor = Color.White
                        End If
                        Fline.Width = 378
                        Fline.Height = 1
                        Fline.BackColor = Color.DarkBlue
                        With Fpan
                            .Controls.Add(Fpic_Flag)
                            .Controls.Item(0).Location = New Point(7, 0)
                            .Controls.Add(Fline)
                            .Controls.Item(1).Location = New Point(62, 30)
                            .Controls.Add(Flabl)
                            .Controls.Item(2).Location = New Point(59, 15)
                        End With
                        Flp_Export.Controls.Add(Fpan)
                    End If
                End If

                ' Each tile is an 85 by 150 panel. Its controls are added in a fixed order, so
                ' Controls.Item(k) addresses the control just added when it is positioned.
                Dim Stripper As New Panel()
                Dim Flab_Num As New Label()
                Dim Flab_Nat As New Label()
                Dim Fpic_Grn As New PictureBox()
                Dim Fpic_Nat As New PictureBox()
                Dim Fpic As New PictureBox()
                Dim Flab As New Label()
                Dim Fchk As New CheckBox()
                AddHandler Fchk.Click, AddressOf ExpFlpChkClickHandler
                Flab_Num.Font = F7.Font

                ' The tile's number label is the first three characters that GetPnumMfNat returns
                ' for the name.
                Flab_Num.Text = Microsoft.VisualBasic.Left(GetPnumMfNat(ImageNames(0, i)), 3)
                NowNat = NowNat.PadRight(3)
                Flab_Nat.Text = NowNat
                Dim F3 As Font = F7.Font
                Flab_Nat.Font = F3
                Fpic_Nat.Visible = False
                If Trim(NowNat) > "" Then
                    Flag = System.Array.IndexOf(Flag_TLA, NowNat)
                    If Flag >= 1 Then
                        Fpic_Nat.Width = 16
                        Fpic_Nat.Height = 14
                        Fpic_Nat.BorderStyle = BorderStyle.None
                        Fpic_Nat.Image = GetImage(DirAppc & "/flags/" & Flag_Name(Flag) & Flag_TLA(Flag) & "16.png")
                        Fpic_Nat.Visible = True
                    End If
                End If

                Fpic_Grn.Width = 9
                Fpic_Grn.Height = 9
                Fpic_Grn.SizeMode = PictureBoxSizeMode.Normal
                ' The green bullet, named "Green", appears when the lowercased name is found in
                ' ArchNames.
                Url = System.Array.IndexOf(ArchNames, Microsoft.VisualBasic.LCase(ImageNames(0, i)))
                If Url >= 0 Then
                    Fpic_Grn.Image = GetImage(DirAppc & "/Bullet8pxGreen.png")
                    Fpic_Grn.Name = "Green"
                End If

                Fpic.Width = 71
                Fpic.Height = 101
                Fpic.SizeMode = PictureBoxSizeMode.StretchImage
                Fpic.Image = GetImage(DirPhot & "/" & ImageNames(0, i) & ".jpg")
                Fpic.BorderStyle = BorderStyle.FixedSingle
                Flab.AutoSize = False
                Flab.Font = F7.Font
                Flab.Width = 77
                Flab.Height = 28
                Flab.Text = ImageNames(0, i)
                F3 = F7.Font
                Flab.Font = F3
                Stripper.Width = 85
                Stripper.Height = 150
                ' The check-box name is "Chk_" plus the number padded to three digits plus the
                ' name; the upload and size code recovers the name by dropping the first seven
                ' characters. Example: number "12" and name "Ann Lee" give "Chk_012Ann Lee", and
                ' Right(len - 7) gives back "Ann Lee".
                Fchk.Name = "Chk_" & Format(Val(Flab_Num.Text), "000") & Flab.Text
                Flab_Nat.Name = "Lab_Nat"

                With Stripper
                    .Controls.Add(Flab_Num)
                    .Controls.Item(0).Location = New Point(7, 5)
                    .Controls.Item(0).BringToFront()
                    .Controls.Add(Flab_Nat)
                    .Controls.Item(1).Location = New Point(26, 5)
                    .Controls.Item(1).BringToFront()
                    .Controls.Add(Fchk)
                    .Controls.Item(2).Location = New Point(64, 0)
                    .Controls.Item(2).BringToFront()
                    .Controls.Add(Flab)
                    .Controls.Item(3).Location = New Point(7, 124)
                    .Controls.Item(3).BringToFront()
                    .Controls.Add(Fpic)
                    .Controls.Item(4).Location = New Point(7, 22)
                    .Controls.Item(4).BringToFront()
                    .Controls.Add(Fpic_Nat)
                    .Controls.Item(5).Location = New Point(60, 23)
                    .Controls.Item(5).BringToFront()
                    .Controls.Add(Fpic_Grn)
                    .Controls.Item(6).Location = New Point(52, 6)
                    .Controls.Item(6).BringToFront()
                End With

                Flp_Export.Controls.Add(Stripper)

            End If

        Next

        ' With no tiles, the refreshing label stays up and shows the explanation in place of the
        ' panel.
        If IMflg = 0 Then
            Lab_RefreshingExp.Text = NothingMsg
            Lab_RefreshingExp.Refresh()
        Else
            Lab_RefreshingExp.Visible = False
            Flp_Export.Visible = True
        End If

        ' Both buttons start disabled because the selection totals were reset to zero above.
        Btn_ClearExpSelections.Enabled = False
        Btn_UploadPhotos.Enabled = False

    End Sub

    Private Sub GetArchiveNames()
        Dim dummy As New Object
        Dim evtarg As New EventArgs
        Try
            SetUpDraratiaFtpCreds("photo_archive")
            Myftp = New Limilabs.FTP.Client.Ftp()
            ' Indicator 1 shows while connecting, 2 once connected, and 0 when finished.
            ShowTransLts(1)
            ConnectFtp(dummy, evtarg, Myftp)
            ' ConnectFtp reports through the shared OK flag. On failure, ArchNames and the
            ' thumbnail cache are left as they were.
            If OK = False Then
                MyftpClose(Myftp)
                Exit Sub
            End If
            ShowTransLts(2)
            MyList = Myftp.GetList()
            MakeArchnamesArray()
            ShowTransLts(0)
        Catch ex As Exception
        End Try

        MyftpClose(Myftp)

        MaintainLocalThumbnailCopies()
    End Sub

    Private Sub MakeArchnamesArray()
        Dim n As Integer = 0
        Dim Suffix As String
        ' Sized to the listing's count as the upper bound, then trimmed to the number of matches,
        ' with entries starting at index 1.
        ReDim ArchNames(MyList.Count)
        For Each Itm In MyList
            ' Entries of two characters or fewer are skipped, and only full-photo "b.jpg" names
            ' are used.
            If Len(Itm.Name) > 2 Then
                If Itm.Name.EndsWith("b.jpg") Then
                    n += 1
                    ' Dropping the last eight characters removes the three-character team and
                    ' "b.jpg". For a 20-character name, the first 12 characters go to HexToName.
                    Suffix = Mid(Itm.Name, 1, Len(Itm.Name) - 8)
                    ArchNames(n) = HexToName(Suffix)
                End If
            End If
        Next
        ReDim Preserve ArchNames(n)
    End Sub

    Private Sub MaintainLocalThumbnailCopies()
        Dim ArchThumbsFolder As String = DirWork & "/photoarchive_thumbs"
        If My.Computer.FileSystem.DirectoryExists(ArchThumbsFolder) Then
            For Each imgfile As String In My.Computer.FileSystem.GetFiles(ArchThumbsFolder)
                Dim P As Integer = LastSlash(imgfile)
                Dim Fname As String = Microsoft.VisualBasic.Right(imgfile, Len(imgfile) - P)
                ' Cached thumbnails end in a three-character team plus "s.jpg", so the same eight
                ' characters are cut before decoding.
                Dim suffpoint As String = Microsoft.VisualBasic.Mid(imgfile, P + 1, Len(imgfile) - P - 8)
                Dim SuffName As String = HexToName(suffpoint)
                ' A result below 1 covers both "not found" and a match only in the unset slot 0,
                ' and either way the cached file is deleted.
                If System.Array.IndexOf(ArchNames, SuffName) < 1 Then
                    My.Computer.FileSystem.DeleteFile(DirWork & "/photoarchive_thumbs/" & Fname)
                End If
            Next

        End If

    End Sub

    Private Sub ShowArchivePhotosToImport()
        ' Nothing is drawn when the last FTP step left OK False.
        If OK = False Then Exit Sub
        Lab_RefreshingImp.Refresh()

        Lab_NoTeamSetArch.Visible = False
        Lab_NoTeamSetArch.Refresh()
        Lab_TLA_Arch.Text = ""
        Lab_TLA_Arch.Refresh()

        GetxFlags()

        ' Character 33 of the preference string holds the "pilots first" option, "Y" meaning
        ' checked.
        If Mid(Flags, 33, 1) = "Y" Then
            Chk_PilotsFirst.Checked = True
        Else
            Chk_PilotsFirst.Checked = False
        End If

        ' MakeArchSmallsList fills ImagesArchLocal from column 1: row 0 is the name, row 1 the
        ' team, and row 2 the cached thumbnail file name; it is then sorted by the selected
        ' option.
        MakeArchSmallsList()
        SortImportPics()
        Flp_Import.Visible = False
        Flp_Import.Controls.Clear()

        For i As Integer = 1 To UBound(ImagesArchLocal, 2)
            Dim NewNat As Boolean = False
            Dim NowNat As String = ImagesArchLocal(1, i)
            If Rad_TeamImp.Checked Then

                If i = 0 And ImagesArchLocal(1, 1) > "   " Then
                    NewNat = True
                ElseIf i > 0 Then
                    If NowNat <> ImagesArchLocal(1, i - 1) Then NewNat = True
                End If

                If NewNat Then
                    Dim Fpan As New Panel
                    Dim Fpic_Flag As New PictureBox
                    Dim Flabl As New Label
                    Dim Fline As New Panel
                    Fpan.Width = 440
                    Fpan.Height = 40
                    Dim Flag As Integer = System.Array.IndexOf(Flag_TLA, NowNat)
                    If Flag >= 1 Then
                        Fpic_Flag.Width = 48
                        Fpic_Flag.Height = 40
                        Fpic_Flag.BorderStyle = BorderStyle.None
                        Fpic_Flag.Image = GetImage(DirAppc & "/flags/" & Flag_Name(Flag) & Flag_TLA(Flag) & "48.png")
                        Fpic_Flag.Visible = True
                        Flabl.Text = Flag_Name(Flag)
                        Flabl.ForeColor = Color.DarkBlue
                        Flabl.BackColor = Color.White
                        Fline.Width = 378
                        Fline.Height = 1
                        Fline.BackColor = Color.DarkBlue
                        With Fpan
                            .Controls.Add(Fpic_Flag)
                            .Controls.Item(0).Location = New Point(7, 0)
                            .Controls.Add(Fline)
                            .Controls.Item(1).Location = New Point(62, 30)
                            .Controls.Add(Flabl)
                            .Controls.Item(2).Location = New Point(59, 15)
                        End With
                        Flp_Import.Controls.Add(Fpan)
                    End If
                End If

            End If

            Dim Stripper As New Panel()
            Dim Flab_Nat As New Label()
            Dim Fpic_Nat As New PictureBox()
            Dim Fpic As New PictureBox()
            Dim Flab As New Label()
            Dim Fchk As New CheckBox()

            ' Each photo's context menu carries "name [TLA]" in its Name, and the delete handler
            ' recovers both the person and the team from it.
            Dim Cmenu As New ContextMenuStrip
            NowNat = ImagesArchLocal(1, i)
            If NowNat = Nothing Then NowNat = ""
            NowNat = NowNat.PadRight(3)
            Flab_Nat.Text = NowNat
            Dim F3 As Font = F7.Font
            Flab_Nat.Font = F3
            Fpic_Nat.Visible = False
            If Trim(NowNat) > "" Then
                Dim Flag As Integer = System.Array.IndexOf(Flag_TLA, NowNat)
                If Flag >= 1 Then
                    Fpic_Nat.Width = 16
                    Fpic_Nat.Height = 14
                    Fpic_Nat.BorderStyle = BorderStyle.None
                    Fpic_Nat.Image = GetImage(DirAppc & "/flags/" & Flag_Name(Flag) & Flag_TLA(Flag) & "16.png")
                    Fpic_Nat.Visible = True
                End If
            End If

            Fpic.Width = 71
            Fpic.Height = 101
            Fpic.SizeMode = PictureBoxSizeMode.StretchImage
            ' The tile shows the locally cached thumbnail, not a file from the server.
            Fpic.Image = GetImage(ArchIntPath & "/" & ImagesArchLocal(2, i))
            Fpic.BorderStyle = BorderStyle.FixedSingle
            Flab.AutoSize = False
            Flab.Font = F7.Font
            Flab.Width = 77
            Flab.Height = 28
            Flab.Text = ImagesArchLocal(0, i)
            F3 = F7.Font
            Flab.Font = F3
            Stripper.Width = 85
            Stripper.Height = 150
            ' Import check boxes are "Chk_" plus the name, with no number; the download handler
            ' strips those four characters.
            Fchk.Name = "Chk_" & Flab.Text
            AddHandler Fchk.Click, AddressOf ImpFlpChkClickHandler

            Flab_Nat.Name = "Lab_Nat"
            Dim xx As String = Trim(Flab_Nat.Text)
            Dim y As String
            If xx > "" Then y = " [" & Flab_Nat.Text & "]" Else y = ""

            Cmenu.Name = Flab.Text & y
            Cmenu.ForeColor = Color.DarkRed
            Cmenu.Items.Add("Delete this photo of " & Flab.Text & "?")

            Fpic.ContextMenuStrip = Cmenu
            AddHandler Cmenu.Click, AddressOf ImpFlpPhotoDelete

            With Stripper
                .Controls.Add(Flab_Nat)
                .Controls.Item(0).Location = New Point(7, 5)
                .Controls.Item(0).BringToFront()
                .Controls.Add(Fchk)
                .Controls.Item(1).Location = New Point(64, 0)
                .Controls.Item(1).BringToFront()
                .Controls.Add(Flab)
                .Controls.Item(2).Location = New Point(7, 124)
                .Controls.Item(2).BringToFront()
                .Controls.Add(Fpic)
                .Controls.Item(3).Location = New Point(7, 22)
                .Controls.Item(3).BringToFront()
                .Controls.Add(Fpic_Nat)
                .Controls.Item(4).Location = New Point(60, 23)
                .Controls.Item(4).BringToFront()
            End With

            Flp_Import.Controls.Add(Stripper)

        Next
        ' Example: a listing of 12 entries reports 12 / 2 - 1 = 5 photos.
        Lab_PhotosAvailable.Text = Format((MyList.Count / 2 - 1), "#,###") & " photos are available from the Archive:"
        Btn_ClearExpSelections.Enabled = False
        Btn_UploadPhotos.Enabled = False
        Flp_Import.Visible = True

        Flp_Import.Refresh()
    End Sub

    Private Sub ShowTransLts(ByVal st As Integer)
        'Display the transmission icons 
        Dim Tx As Integer
        Dim Ty As Integer

        ' Codes 0 to 2 drive the export indicator and codes 3 to 5 the import indicator. In each
        ' group the first code shows red, the second red-green and the third green, with the other
        ' two images hidden.
        Select Case st
            Case 0, 1, 2
                Tx = 727
                Ty = 99
            Case 3, 4, 5
                Tx = 187
                Ty = 523
        End Select

        Select Case st
            Case 0
                Pbox_RedExp.Location = New Point(Tx, Ty)
                Pbox_RedExp.Visible = True
                Pbox_RedExp.Refresh()
                Pbox_RedGreenExp.Visible = False
                Pbox_GreenExp.Visible = False

            Case 1
                Pbox_RedGreenExp.Location = New Point(Tx, Ty)
                Pbox_RedExp.Visible = False
                Pbox_RedGreenExp.Visible = True
                Pbox_RedGreenExp.Refresh()
                Pbox_GreenExp.Visible = False

            Case 2
                Pbox_GreenExp.Location = New Point(Tx, Ty)
                Pbox_RedExp.Visible = False
                Pbox_RedGreenExp.Visible = False
                Pbox_GreenExp.Visible = True
                Pbox_GreenExp.Refresh()

            Case 3
                Pbox_RedImp.Location = New Point(Tx, Ty)
                Pbox_RedImp.Visible = True
                Pbox_RedImp.Refresh()
                Pbox_RedGreenImp.Visible = False
                Pbox_GreenImp.Visible = False

            Case 4
                Pbox_RedGreenImp.Location = New Point(Tx, Ty)
                Pbox_RedImp.Visible = False
                Pbox_RedGreenImp.Visible = True
                Pbox_RedGreenImp.Refresh()
                Pbox_GreenImp.Visible = False

            Case 5
                Pbox_GreenImp.Location = New Point(Tx, Ty)
                Pbox_RedImp.Visible = False
                Pbox_RedGreenImp.Visible = False
                Pbox_GreenImp.Visible = True
                Pbox_GreenImp.Refresh()
        End Select
    End Sub

    Private Sub LstV_ArchNames_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LstV_ArchNames.Click
        ' Only the first selected row is used, and a click with nothing selected does nothing.
        If LstV_ArchNames.SelectedItems.Count = 0 Then Exit Sub

        Dim nn As String = LstV_ArchNames.SelectedItems(0).SubItems(0).Text
        ' A "□  " prefix marks a person without a stored photo. The three marker characters are
        ' stripped whatever the marker is.
        If nn.StartsWith("□  ") Then
            Lab_NoPhotoArch.Text = "You have" & Chr(13) & Chr(10) &
                                    "no DRARATIA" & Chr(13) & Chr(10) &
                                    "photograph" & Chr(13) & Chr(10) &
                                    "stored for" & Chr(13) & Chr(10) &
                                    "this person"
            Lab_NoPhotoArch.Visible = True
            Lab_NoPhotoArch.BringToFront()

        End If
        nn = Microsoft.VisualBasic.Right(nn, Len(nn) - 3)
        ' ShowPilotPicAndFlag receives the padded number, two spaces and the name, plus the padded
        ' team column.
        Dim Pnum As String = LstV_ArchNames.SelectedItems(0).SubItems(1).Text.PadRight(3) & "  " & nn
        Dim tFlag As String = LstV_ArchNames.SelectedItems(0).SubItems(2).Text.PadRight(3)
        ShowPilotPicAndFlag(Pnum, tFlag, Pan_PicAndFlagArch, Pbx_PilotArch, Pbx_TeamArch, Lab_TLA_Arch, Lab_NoPhotoArch, Lab_NoTeamSetArch)
    End Sub

    Private Sub ExpFlpChkClickHandler(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' CheckBox.ToString ends with the CheckState as a number, so a trailing "1" means the box
        ' is now checked.
        ChkBxClicked = sender.ToString

        ' The file name is the check-box name minus "Chk_" and the three-digit number. Its size is
        ' added when the box is checked and subtracted when it is cleared.
        Dim fl As String = DirPhot & "/" & Microsoft.VisualBasic.Right(sender.name, Len(sender.name) - 7) & ".jpg"
        FileBytes = My.Computer.FileSystem.GetFileInfo(fl).Length
        If ChkBxClicked.EndsWith("1") Then
            PicsTtlNo += 1
            PicsBytesToGo += FileBytes
        Else
            PicsTtlNo -= 1
            PicsBytesToGo -= FileBytes
        End If
        ShowUploadData()
        ' Both export buttons are enabled only while at least one tile is checked.
        If PicsTtlNo > 0 Then
            Btn_ClearExpSelections.Enabled = True
            Btn_UploadPhotos.Enabled = True
        Else
            Btn_ClearExpSelections.Enabled = False
            Btn_UploadPhotos.Enabled = False
        End If
    End Sub

    Private Sub ImpFlpChkClickHandler(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ChkBxClicked = sender.ToString
        ChkBxClickedName = sender.name


        'Select only one person and one photo, unselect others
        ImpPhotoCheckboxIsolate(sender.name)


    End Sub

    Private Sub ImpFlpPhotoDelete(ByVal sender As System.Object, ByVal e As System.EventArgs)
        DelPhoto = sender.name
        Dim nm As String

        If DelPhoto.Contains("]") Then
            ' The menu name "Ann Lee [ABC]" has 13 characters. Keeping the first 8 and trimming
            ' gives "Ann Lee", the name used in the prompt and for matching.
            nm = Trim(Microsoft.VisualBasic.Left(DelPhoto, Len(DelPhoto) - 5))
        Else
            nm = DelPhoto
        End If

        Msg_Text = "Delete " & nm & "'s photo from the Archive?"
        Msg_Text &= "¦If you proceed with this action the photo of " & nm
        Msg_Text &= "¦stored in the online DRARATIA Photo Archive will be erased and"
        Msg_Text &= "¦cannot be restored - there is NO backup!¦"
        Msg_Text &= "¦If this photo was saved in the Archive by someone else then"
        Msg_Text &= "¦you may not be entitled to delete it.¦"
        Msg_Text &= "¦Are you absolutely sure you want to continue?"
        Msg_BtnTxt = "Yes¦Ooops no!"
        Msg_BtnDlg = "YN"
        Msg_Type = "C"
        ' ShowMessage returns "Y" only for the first button, so any other choice leaves the
        ' archive untouched.
        If ShowMessage(Me) <> "Y" Then Exit Sub

        'Delete the photo from the Archive
        Dim Ftem As Integer
        Dim PkludgeIn As String
        Try
            SetUpDraratiaFtpCreds("photo_archive")
            Myftp = New Limilabs.FTP.Client.Ftp()
            ShowTransLts(4)
            ConnectFtp(sender, e, Myftp)
            If OK = False Then
                MyftpClose(Myftp)
                Exit Sub
            End If
            ShowTransLts(5)
            Dim TargName As String = LCase(nm)
            Dim HexN As String = NameToHex(TargName)

            Ftem = 0
            PkludgeIn = "   "
            ' An ArchNames upper bound below 2 is taken as stale, and the listing is fetched again
            ' first.
            If UBound(ArchNames, 1) < 2 Then
                MyList = Myftp.GetList()
                MakeArchnamesArray()
            End If
            For i As Integer = 1 To UBound(ArchNames, 1)
                If ArchNames(i) = LCase(nm) Then
                    ' For "Ann Lee [ABC]", Mid from position 10 for 3 gives "ABC". Without
                    ' brackets the team stays three spaces, which is the padded blank team used
                    ' when uploading.
                    If DelPhoto.Contains("[") Then PkludgeIn = Mid(DelPhoto, Len(DelPhoto) - 3, 3)
                    ' The thumbnail and the full photo are deleted together, and the listing is
                    ' refreshed so MakeArchnamesArray below sees the result.
                    Myftp.DeleteFile(HexN & PkludgeIn & "s.jpg")
                    Myftp.DeleteFile(HexN & PkludgeIn & "b.jpg")
                    MyList = Myftp.GetList()
                    Exit For
                End If
            Next
            ShowTransLts(3)
        Catch ex As Exception
        End Try
        MyftpClose(Myftp)
        ' ArchNames is rebuilt from the newest listing and the cache is pruned to it before the
        ' import panel is redrawn.
        MakeArchnamesArray()
        MaintainLocalThumbnailCopies()

        ShowArchivePhotosToImport()

    End Sub

    ''' <summary>
    ''' The parameter holds the clicked box's name and hides the field of the same name inside this
    ''' method.
    ''' </summary>
    Private Sub ImpPhotoCheckboxIsolate(ByVal ChkBxClicked As String)
        Dim X As Panel
        Dim Y As Label
        Dim ContX As Control
        Dim Chkbx As CheckBox
        Dim pnum As String = ""

        PhotoSelected = False
        NatClicked = ""
        For Each X In Flp_Import.Controls
            For Each ContX In X.Controls
                ' Every other import check box is cleared, so at most one archive photo is
                ' checked. The clicked box keeps its state, and its tile's team label is looked up
                ' by the control key "Lab_Nat".
                If ContX.Name.StartsWith("Chk_") Then
                    Chkbx = CType(ContX, CheckBox)
                    If Chkbx.Name = ChkBxClicked Then
                        PhotoSelected = Chkbx.Checked
                        Y = CType(X.Controls.Item("Lab_Nat"), Label)
                        NatClicked = Y.Text
                    Else
                        Chkbx.Checked = False
                    End If
                End If
            Next
        Next

        Check_ListAndPhotoSelected()
    End Sub

    Private Sub Check_ListAndPhotoSelected() Handles LstV_ArchNames.Click
        PersonSelected = False
        If LstV_ArchNames.SelectedItems.Count > 0 Then PersonSelected = True

        ' Fetching needs both a person and a photo; clearing needs either one.
        If PhotoSelected And PersonSelected Then Btn_GetNewPhoto.Enabled = True Else Btn_GetNewPhoto.Enabled = False

        If PersonSelected Or PhotoSelected Then Btn_ClearImpSelections.Enabled = True Else Btn_ClearImpSelections.Enabled = False

    End Sub

    Private Sub Btn_ClearImpSelections_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_ClearImpSelections.Click
        For i As Integer = 0 To LstV_ArchNames.Items.Count - 1
            LstV_ArchNames.Items(i).Selected = False
        Next
        Pbx_PilotArch.Image = Nothing
        Lab_NoPhotoArch.Text = "Select a" & Chr(13) & Chr(10) &
                               "person to" & Chr(13) & Chr(10) &
                               "display the" & Chr(13) & Chr(10) &
                               "photograph"
        Lab_NoPhotoArch.Visible = True
        Lab_NoPhotoArch.BringToFront()

        For Each X As Panel In Flp_Import.Controls
            For Each ContX As Control In X.Controls
                If ContX.Name.StartsWith("Chk_") Then
                    Dim Chkbx As CheckBox = DirectCast(ContX, CheckBox)
                    Chkbx.Checked = False
                    ' Each tile has one check box, so the scan of a tile stops at the first one
                    ' found.
                    Exit For
                End If
            Next
        Next

        PersonSelected = False
        PhotoSelected = False
        Btn_ClearImpSelections.Enabled = False
        Btn_GetNewPhoto.Enabled = False
        ChkBxClickedName = ""
        Pbx_TeamArch.Image = Nothing
        Lab_NoTeamSetArch.Visible = False
        Lab_TLA_Arch.Text = ""

    End Sub

    Private Sub Btn_GetNewPhoto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_GetNewPhoto.Click
        Dim ListName, ListTeam, ListPilot As String
        Dim SmallName, ListPhotoName, ListPhotoNameFull, LocalPhotoName As String
        Dim foundat, i As Integer

        Dim n As Integer = LstV_ArchNames.SelectedItems(0).Index

        ' Row text is a one-character marker ("●" means a photo is stored), two spaces, then the
        ' name; sub-item 2 is the team.
        ListName = LstV_ArchNames.Items(n).Text
        ListPilot = Microsoft.VisualBasic.Left(ListName, 1)
        ListName = Microsoft.VisualBasic.Right(ListName, Len(ListName) - 3)
        ListTeam = LstV_ArchNames.Items(n).SubItems(2).Text

        ' Dropping "Chk_" from the checked box's name gives the person whose archive photo is
        ' wanted.
        LocalPhotoName = Microsoft.VisualBasic.Mid(ChkBxClickedName, 5, Len(ChkBxClickedName) - 4)

        Dim TargName As String = LCase(LocalPhotoName)
        Dim HexN As String = NameToHex(TargName)

        ListPhotoName = ""

        Try
            SetUpDraratiaFtpCreds("photo_archive")
            Myftp = New Limilabs.FTP.Client.Ftp()
            ShowTransLts(4)
            ConnectFtp(sender, e, Myftp)
            If OK = False Then
                MyftpClose(Myftp)
                Exit Sub
            End If
            ShowTransLts(5)

            MyList = Myftp.GetList()
            For Each itm In MyList
                ' The full photo's archive name is the hex name plus the checked tile's padded
                ' team plus "b.jpg".
                If itm.Name = (HexN & NatClicked & "b.jpg") Then
                    ListPhotoName = itm.Name
                    Exit For
                End If
            Next

            ShowTransLts(3)
        Catch ex As Exception
        End Try

        MyftpClose(Myftp)
        ' An FTP failure, or a full photo no longer on the server, leaves no name to fetch.
        If ListPhotoName = "" Then Exit Sub

        ' The three characters before "b.jpg" are the archive team. In a 20-character name, Mid
        ' from position 13 takes characters 13 to 15.
        Dim NewNat As String = Mid(ListPhotoName, Len(ListPhotoName) - 7, 3)
        LocalPhotoName = ""

        ' And binds tighter than Or, so a warning is shown when there is a differing non-blank
        ' list team, or whenever the person already has a photo.
        If ListTeam > "" And ListTeam <> NewNat Or ListPilot = "●" Then
            Msg_Text = "Be aware that ..."

            If ListTeam <> NewNat Then
                LocalPhotoName &= "¦The people you have selected have different Teams:¦"
                LocalPhotoName &= "¦      Target person's Team -     " & Invts & ListTeam & Invts
                LocalPhotoName &= "¦      Archive person's Team -   " & Invts & NewNat & Invts & "¦ "
            End If

            If ListPilot = "●" Then LocalPhotoName &= "¦This action will over-write the existing photo in your computer.¦"

            Msg_Text &= LocalPhotoName
            Msg_Text &= "¦Are you sure you want to continue?"
            Msg_BtnTxt = "OK¦Cancel"
            Msg_BtnDlg = "YN"
            Msg_Type = "I"
            If ShowMessage(Me) <> "Y" Then Exit Sub
        End If

        ' The target is the person's own file in the photo folder, which is deleted first; a
        ' failed delete stops the copy with a message.
        Dim envvar As String = DirPhot & "/" & ListName & ".jpg"

        Try
            If My.Computer.FileSystem.FileExists(envvar) Then
                ' The displayed picture is cleared before the file is deleted.
                Pbx_PilotArch.Image = Nothing
                My.Application.DoEvents()
                My.Computer.FileSystem.DeleteFile(envvar)
            End If
        Catch ex As Exception
            Msg_Text = "Oh ..."
            Msg_Text &= "¦Can't delete the existing file ..."
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "C"
            ShowMessage(Me)
            Exit Sub
        End Try

        ShowTransLts(4)

        ' LastSlash splits the target into its folder (without the slash) and its file name for
        ' DownloadOneFtpFile.
        foundat = LastSlash(envvar)
        ListPhotoNameFull = Microsoft.VisualBasic.Left(envvar, foundat - 1)
        LocalPhotoName = Microsoft.VisualBasic.Right(envvar, Len(envvar) - foundat)
        SmallName = ListPhotoName
        ShowTransLts(5)
        DownloadOneFtpFile(ArchFolder, SmallName, ListPhotoNameFull, LocalPhotoName, False)
        If OK = True Then LstV_ArchNames_SelectedIndexChanged(sender, e)
        ShowTransLts(3)
        RebuildImportListView()

        ' The rebuilt list may be in a new order, so the row is found again by its name and
        ' scrolled into view.
        LocalPhotoName = LstV_ArchNames.Items(n).Text
        For i = 0 To LstV_ArchNames.Items.Count - 1
            If LstV_ArchNames.Items(i).Text.Contains(ListName) Then Exit For
        Next
        LstV_ArchNames.Items(i).EnsureVisible()
        LstV_ArchNames.Items(i).Selected = True
    End Sub

    Private Sub SetPilotsFirst(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_PilotsFirst.Click
        GetxFlags()

        If Chk_PilotsFirst.CheckState = CheckState.Checked Then
            ' The option is written into character 33 of the preferences and saved before the list
            ' is rebuilt.
            Mid(Flags, 33, 1) = "Y"
        Else
            Mid(Flags, 33, 1) = "N"
        End If
        PutxFlags()
        RebuildImportListView()
    End Sub

    Private Sub SortExportPics()
        Dim NoWay As Integer
        Dim X As Integer
        Dim T1 As String
        Dim T2 As String
        If Rad_FnameExp.Checked Then
            X = 1
        ElseIf Rad_LnameExp.Checked Then
            X = 2
        Else
            X = 3
        End If

        ' Bubble sort over columns 1 to the upper bound. The shared OK flag records whether a pass
        ' swapped anything, and passes repeat until one makes no swap, leaving OK True.
        Do
            OK = True
            For i As Integer = 1 To UBound(ImageNames, 2) - 1
                If X = 1 Then
                    T1 = NamePartReturn(ImageNames(0, i + 1), 1)
                    T2 = NamePartReturn(ImageNames(0, i), 1)
                ElseIf X = 2 Then
                    T1 = NamePartReturn(ImageNames(0, i + 1), 2)
                    T2 = NamePartReturn(ImageNames(0, i), 2)
                Else
                    T1 = ImageNames(3, i + 1)
                    T2 = ImageNames(3, i)
                End If

                If T2 > T1 Then
                    ' All five rows of an entry move together, so each name keeps its flags and
                    ' team.
                    For NoWay = 0 To 4
                        T1 = ImageNames(NoWay, i)
                        ImageNames(NoWay, i) = ImageNames(NoWay, i + 1)
                        ImageNames(NoWay, i + 1) = T1
                        OK = False
                    Next
                End If
            Next
        Loop Until OK = True
    End Sub

    Private Sub SortImportPics()
        Dim NoWay As Integer
        Dim X As Integer
        Dim T1 As String
        Dim T2 As String
        If Rad_FnameImp.Checked Then
            X = 1
        ElseIf Rad_LnameImp.Checked Then
            X = 2
        Else
            X = 3
        End If

        Do
            OK = True
            For i As Integer = 1 To UBound(ImagesArchLocal, 2) - 1
                If X = 1 Then
                    T1 = NamePartReturn(ImagesArchLocal(0, i + 1), 1)
                    T2 = NamePartReturn(ImagesArchLocal(0, i), 1)
                ElseIf X = 2 Then
                    T1 = NamePartReturn(ImagesArchLocal(0, i + 1), 2)
                    T2 = NamePartReturn(ImagesArchLocal(0, i), 2)
                Else
                    T1 = ImagesArchLocal(1, i + 1)
                    T2 = ImagesArchLocal(1, i)
                End If

                If T2 > T1 Then
                    ' The three rows (name, team, thumbnail file) move together.
                    For NoWay = 0 To 2
                        T1 = ImagesArchLocal(NoWay, i)
                        ImagesArchLocal(NoWay, i) = ImagesArchLocal(NoWay, i + 1)
                        ImagesArchLocal(NoWay, i + 1) = T1
                        OK = False
                    Next
                End If
            Next
        Loop Until OK = True
    End Sub

    Private Sub Btn_ClearSelections_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_ClearExpSelections.Click
        ' Every tile's check box is cleared and the totals go back to zero.
        For Each X As Control In Flp_Export.Controls
            For Each ContX As Control In X.Controls
                If ContX.Name.StartsWith("Chk_") Then
                    Dim Chkbx As CheckBox = DirectCast(ContX, CheckBox)
                    Chkbx.Checked = False
                    Exit For
                End If
            Next
        Next
        Btn_ClearExpSelections.Enabled = False
        Btn_UploadPhotos.Enabled = False
        PicsTtlNo = 0
        PicsBytesToGo = 0
        Lab_FilesSelected.Text = PicsTtlNo

    End Sub

    Private Sub ExpSortChanged() Handles Rad_FnameExp.Click, Rad_TeamExp.Click, Rad_LnameExp.Click
        SortExportPics()
        ' ShowStoredPhotosToExport sorts again itself before redrawing.
        ShowStoredPhotosToExport()
    End Sub

    Private Sub ImpSortChanged() Handles Rad_FnameImp.Click, Rad_TeamImp.Click, Rad_LnameImp.Click
        SortImportPics()
        ShowArchivePhotosToImport()
    End Sub

    Private Sub Btn_UploadPhotos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_UploadPhotos.Click
        Dim HexN, LocalPhotoName, NewNat As String
        Dim PhotoNameList As New List(Of String)
        Dim HexncList As New List(Of String)
        Dim PhotoNameListShort As New List(Of String)
        Dim cnt, targ As Integer
        Dim Archexists As Boolean
        Btn_UploadPhotos.Enabled = False
        Archexists = False                                                              'If any photos already exist in the Archive
        Btn_UploadPhotos.Refresh()

        'First assemble a dynamic list of the photos to be uploaded
        ReDim FilesToSend(2, 0)
        targ = 0
        NewNat = ""
        For Each X As Control In Flp_Export.Controls
            For Each ContX As Control In X.Controls
                If ContX.Name.StartsWith("Chk_") Then                                   'The checkbox for each panel is found first
                    Dim Chkbx As CheckBox = DirectCast(ContX, CheckBox)
                    If Chkbx.Checked = True Then                                        'The panel with the checked box is selected

                        For Each nmcnt As Control In X.Controls
                            If nmcnt.Name = "Lab_Nat" Then
                                ' The team label is padded to three characters so it fits the
                                ' archive name format.
                                NewNat = nmcnt.Text.PadRight(3)                         'The Nat is isolated for upload from this panel
                                Exit For
                            ElseIf nmcnt.Name = "Green" Then
                                Archexists = True
                            End If

                        Next

                        'Now assemble the full name of the photo that we need to send
                        LocalPhotoName = Microsoft.VisualBasic.Right(Chkbx.Name, Len(Chkbx.Name) - 7)
                        Dim TargName As String = LCase(LocalPhotoName)
                        HexN = NameToHex(TargName)

                        FilesToSend(0, targ) = DirPhot & "/" & LocalPhotoName & ".jpg"
                        FilesToSend(1, targ) = HexN & NewNat
                        FilesToSend(2, targ) = LocalPhotoName & ".jpg"
                        ReDim Preserve FilesToSend(2, targ + 1)
                        targ += 1

                    End If
                End If

            Next
        Next
        ReDim Preserve FilesToSend(2, targ - 1)

        ' Confirmation is asked only when Archexists was set during the scan above.
        If Archexists Then
            Msg_Text = "Archive photos will be replaced ..."
            Msg_Text &= "¦One or more of the requested uploads will over-write an"
            Msg_Text &= "¦existing Archived photo - check all the green dots!¦"
            Msg_Text &= "¦Are you sure you want to proceed?"
            Msg_BtnTxt = "Yes¦Ooops - No"
            Msg_BtnDlg = "YN"
            Msg_Type = "C"
            If ShowMessage(Me) <> "Y" Then Exit Sub
        End If

        'Open the ftp connection and send the files in the list that was assembled above
        Dim TempImage As String = DirWork & "/temp.jpg"
        Try
            AddToLog(" ")
            SetUpDraratiaFtpCreds("photo_archive")
            Myftp = New Limilabs.FTP.Client.Ftp()
            AddToLog("Connecting ...")
            ShowTransLts(1)
            ConnectFtp(sender, e, Myftp)
            If OK = False Then
                MyftpClose(Myftp)
                Exit Sub
            End If
            ShowTransLts(2)

            'A thumbnail photo is made small, then both thumb and big photos are uploaded
            targ = UBound(FilesToSend, 1)
            For cnt = 0 To UBound(FilesToSend, 2)
                Bmp = Drawing.Image.FromFile(FilesToSend(0, cnt))
                FileBytes = My.Computer.FileSystem.GetFileInfo((FilesToSend(0, cnt))).Length
                ' The thumbnail is made at 71 by 101, the tile picture size, and uploaded as
                ' "s.jpg" beside the full image as "b.jpg".
                Bmp = Bmp.GetThumbnailImage(71, 101, Nothing, IntPtr.Zero)
                If My.Computer.FileSystem.FileExists(TempImage) Then My.Computer.FileSystem.DeleteFile(TempImage)
                Bmp.Save(TempImage, Imaging.ImageFormat.Jpeg)
                AddToLog("Sending:   " & FilesToSend(2, cnt) & " ...")
                Myftp.Upload(FilesToSend(1, cnt) & "s.jpg", TempImage)
                Myftp.Upload(FilesToSend(1, cnt) & "b.jpg", FilesToSend(0, cnt))
                ' The selected-files label counts down once per uploaded photo.
                Lab_FilesSelected.Text = Val(Lab_FilesSelected.Text) - 1
                Lab_FilesSelected.Refresh()
                My.Application.DoEvents()
            Next
            AddToLog("Disconnected")
            AddToLog(" ")
            ShowTransLts(0)


        Catch ex As Exception
            ' Any failure during the uploads shows the connection message and leaves the method,
            ' skipping the refresh below.
            CantConnectToFTP()
            Exit Sub

        End Try

        MyftpClose(Myftp)

        ' After a successful run, the archive names are fetched again and the export panel is
        ' rebuilt, so new uploads show their green dots.
        GetArchiveNames()
        ShowStoredPhotosToExport()
    End Sub

    Private Sub ShowUploadData()
        Lab_FilesSelected.Text = PicsTtlNo
    End Sub

    Private Sub UpdateIntStoreFromArchive()
        Btn_GetNewPhoto.Enabled = False
        ShowTransLts(4)
        Lab_RefreshingImp.Visible = True
        Lab_RefreshingImp.BringToFront()
        My.Application.DoEvents()

        'Set up the background thread to "go and fetch" the archive pictures then post the new file to the Imp listview
        OK = True

        ' The timer polls RefreshMsg every 50 milliseconds on the UI thread and sees only the
        ' value present at each tick.
        Timer_FtpUpdates.Interval = 50
        Timer_FtpUpdates.Start()
        Dim updateThread As New System.Threading.Thread(AddressOf BackgroundArchUpdateThread)
        updateThread.Start()

    End Sub

    ''' <summary>
    ''' Runs on a worker thread, so it never touches controls. It reports only through RefreshMsg
    ''' (and the Msg_ fields), which the timer reads on the UI thread. Its Myftp, MyList and FetchFile
    ''' are its own, so a tab click, a delete or a second refresh meanwhile can't close, replace or
    ''' move them; the listing is handed to the form's MyList for the import panel. It shares OK
    ''' with the UI code.
    ''' </summary>
    Private Sub BackgroundArchUpdateThread()
        Dim dummy As New Object
        Dim evtarg As New EventArgs
        Dim Myftp As Limilabs.FTP.Client.Ftp = Nothing
        Dim MyList As List(Of Limilabs.FTP.Client.FtpItem)
        Dim FetchFile As Integer
        Try
            RefreshMsg = "Opening an ftp stream" & Chr(13) & Chr(10) &
                     "with the DRARATIA Online server"
            SetUpDraratiaFtpCreds("photo_archive")
            Myftp = New Limilabs.FTP.Client.Ftp()
            RefreshMsg = "Lts4"

            ConnectFtp(dummy, evtarg, Myftp)
            If OK = False Then
                MyftpClose(Myftp)
                Exit Sub
            End If

            MyList = Myftp.GetList()
            ' The form's MyList must be set before VerifyLocalArchive_Thumbs, which reads that
            ' field to decide which cached files to keep.
            Me.MyList = MyList

            'Update the local list of thumbnails
            RefreshMsg = "Lts5"
            RefreshMsg = "Updating your local photo" & Chr(13) & Chr(10) &
                         "archive of thumbnail images" & Chr(13) & Chr(10) &
                         "from the DRARATIA Online server"
            Try
                If Not My.Computer.FileSystem.DirectoryExists(ArchIntPath) Then
                    My.Computer.FileSystem.CreateDirectory(ArchIntPath)
                End If
            Catch ex As Exception

                Msg_Text = "Folder problem ..."
                Msg_Text &= "¦Can't create '" & ArchIntPath & "' ..."
                Msg_BtnTxt = "O"
                Msg_BtnDlg = "Y"
                Msg_Type = "C"
                RefreshMsg = "ShowMsg"
            End Try
            VerifyLocalArchive_Thumbs()

            If MyList.Count < 1 Then
                RefreshMsg = "Nothing there!"
                MyftpClose(Myftp)
                Exit Sub
            End If

            'So we've got a list of thumbnails in the Int store for full file names in the archive
            FetchFile = -1
            RefreshMsg = "DoBtnGNP"
            ' Each pass moves FetchFile to the next "s.jpg" entry. Running past the end of the
            ' listing reports "RefreshMsgOff" and leaves. Example: a listing of 10 entries allows
            ' up to 4 passes.
            For i As Integer = 1 To MyList.Count / 2 - 1
                Do
                    FetchFile += 1
                    If FetchFile >= MyList.Count Then
                        RefreshMsg = "Lts3"
                        FtpWkg = False
                        MyftpClose(Myftp)
                        RefreshMsg = "RefreshMsgOff"
                        Exit Sub
                    End If
                Loop Until MyList(FetchFile).Name.EndsWith("s.jpg")

                If FetchFile < MyList.Count Then
                    ' Progress shows half the listing position out of Count / 2 - 1. For example,
                    ' index 6 of 10 entries reads "item 3 of 4".
                    RefreshMsg = "Updating from the Archive" & Chr(13) & Chr(10) &
                        "Fetching item " & Int(FetchFile / 2) & " of " & MyList.Count / 2 - 1 & Chr(13) & Chr(10) & Chr(13) & Chr(10) &
                        "This process could take a little while so" & Chr(13) & Chr(10) &
                        "please wait until it is complete ..."
                    FtpWkg = True

                    Try
                        OK = True
                        Dim PhotoNameTemp As String = MyList(FetchFile).Name
                        ' A name is downloaded only if it is a plain file name and is not already
                        ' cached, so cached thumbnails are not fetched again.
                        If IsPlainFileName(PhotoNameTemp) AndAlso Not My.Computer.FileSystem.FileExists(ArchIntPath & "/" & PhotoNameTemp) Then
                            'Download the thumbnail to the local cache
                            Myftp.Download(PhotoNameTemp, ArchIntPath & "/" & PhotoNameTemp)
                        End If

                    Catch ex As Exception
                        RefreshMsg = "NoFtp"
                        FtpWkg = False
                        OK = False
                        MyftpClose(Myftp)
                    End Try
                End If

            Next i

            RefreshMsg = "Lts3"
        Catch ex As Exception
            RefreshMsg = "RefreshMsgOff"
            OK = False
        End Try
        MyftpClose(Myftp)

        RefreshMsg = "RefreshMsgOff"
    End Sub

    Private Function IsPlainFileName(ByVal nm As String) As Boolean
        ' Rejects empty names, names containing characters invalid in a file name (this includes
        ' path separators), and "." and "..", so a listing entry can only name a file directly
        ' inside the cache folder.
        Return Not String.IsNullOrEmpty(nm) AndAlso nm.IndexOfAny(Path.GetInvalidFileNameChars()) < 0 AndAlso nm <> "." AndAlso nm <> ".."
    End Function

    Private Sub UpdateFtpStuff() Handles Timer_FtpUpdates.Tick
        ' A keyword is acted on at every tick until the worker changes RefreshMsg. Any other text
        ' is copied into the refreshing label.
        Select Case RefreshMsg
            Case "Lts3"
                ShowTransLts(3)
            Case "Lts4"
                ShowTransLts(4)
            Case "Lts5"
                ShowTransLts(5)
            Case "NoFtp"
                CantConnectToFTP()
            Case "ShowMsg"
                ShowMessage(Me)
            Case "DoBtnGNP"
                Btn_GetNewPhoto.Enabled = False
                Btn_GetNewPhoto.Refresh()
            ' On finishing, the timer stops and the import panel is drawn. That draw is skipped
            ' when OK was left False.
            Case "RefreshMsgOff"
                Lab_RefreshingImp.Visible = False
                ShowTransLts(3)
                Btn_GetNewPhoto.Enabled = False
                Timer_FtpUpdates.Stop()
                ShowArchivePhotosToImport()
            Case Else
                Lab_RefreshingImp.Text = RefreshMsg
                Lab_RefreshingImp.Refresh()
                ' An empty listing also ends polling and draws the import panel.
                If RefreshMsg = "Nothing there!" Then
                    Btn_GetNewPhoto.Enabled = False

                    Timer_FtpUpdates.Stop()
                    ShowArchivePhotosToImport()
                End If


        End Select
    End Sub

    Private Sub AddToLog(ByVal tx As String)
        Lst_TxLog.Items.Add(CObj(tx))
        ' Only the newest seven lines stay visible. With 10 items, TopIndex becomes 3 and items 3
        ' to 9 show.
        If Lst_TxLog.Items.Count > 7 Then
            Lst_TxLog.TopIndex = Lst_TxLog.Items.Count - 7
        End If
        Lst_TxLog.Refresh()
    End Sub

    Private Sub VerifyLocalArchive_Thumbs()
        'Check each item in the local store and delete any that aren't in the ftp store
        Dim FTPThumbs(MyList.Count / 2) As String
        Dim Pos As Integer = 1
        Dim PhotoToCheck As String
        For i As Integer = 0 To MyList.Count - 1
            PhotoToCheck = MyList(i).Name
            If PhotoToCheck.StartsWith("/" & ArchFolder) Then
                PhotoToCheck = PhotoToCheck.Replace(ArchFolder, "")
            End If
            If PhotoToCheck.EndsWith("s.jpg") Then
                FTPThumbs(Pos) = PhotoToCheck
                Pos += 1
            End If
        Next

        OK = True
        Dim ArchThumbsFolder As String = DirWork & "/photoarchive_thumbs"
        Dim FoundItem As String = ""
        Try
            Dim LastApos As Integer
            For Each item As String In My.Computer.FileSystem.GetFiles(ArchThumbsFolder)
                LastApos = LastSlash(item)
                FoundItem = Mid(item, LastApos + 1, Len(item) - LastApos)
                ' A cached file whose name is not found at index 1 or above is deleted.
                If System.Array.IndexOf(FTPThumbs, FoundItem) < 1 Then
                    My.Computer.FileSystem.DeleteFile(item)
                End If
            Next item

        Catch ex As Exception
            Msg_Text = "Ooops ..."
            Msg_Text &= "¦Can't delete " & DirWork & "/photoarchive_thumbs/" & FoundItem & " ..."
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "E"
            ShowMessage(Me)
            ' After a failed delete, OK is False and MakeArchSmallsList is skipped.
            OK = False
            Exit Sub

        End Try

        'Re-make the local ListView example from the persondetails database and the Int local thumbnails store
        MakeArchSmallsList()


    End Sub

    Private Function PhotoName(ByRef tx As String) As String
        'Extract just the last part of the full name ... "share/photo_archive/[file name]"
        Dim Cnt As Integer = Len(tx) - Len(DirPhot) - 1
        tx = Microsoft.VisualBasic.Right(tx, Cnt)

        Return tx
    End Function

    Private Sub HelpSystem_Click(sender As Object, e As EventArgs) Handles Pbx_HelpExp.Click, Pbx_HelpImp.Click
        ' The form's Name selects the help page.
        ShowHelpPage(Name.ToString)
    End Sub

    Private Sub Frm_PhotoArchive_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' SaveCtxFile runs on close, and the displayed photo is released.
        SaveCtxFile()
        Pbx_PilotArch.Image = Nothing

    End Sub

    Private Sub CantConnectToFTP()
        ' The shared Msg_ fields are filled in the "¦"-separated form the other messages use, then
        ' ShowMessage displays them.
        Msg_Text = "FTP system failure ..."
        Msg_Text &= "¦Can't make an ftp connection - please try again later."
        Msg_BtnTxt = "O"
        Msg_BtnDlg = "Y"
        Msg_Type = "I"
        ShowMessage(Me)
    End Sub
End Class
