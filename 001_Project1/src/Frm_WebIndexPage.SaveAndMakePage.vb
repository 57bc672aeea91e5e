' Saves the web index page editor's settings into the context store and builds the HTML index page
' from a template. SaveStay checks the store folder, logo, filename and list links, resizes the
' logo through UpdateLogoInfo, and writes each value with PutX under wtok-prefixed keys. It then
' calls MakeWebIndexPage and SendSupportFiles. MakeWebIndexPage fills a template read from DirAppc
' into two strings: Rmaster holds bare file names, and Rbrowse holds local folder paths for
' browsing. The shared OK flag reports success back to SaveAndClose_Click and FormClosing, and
' IsUpdated, set by text edits, decides whether closing saves first.
Imports System.IO

Partial Public Class Frm_WebIndexPage
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the whole save. Any failed check shows a message, sets OK to False and returns before
    ''' anything is stored, so callers must test OK afterwards. The list is read as pairs of rows, a
    ''' text row followed by its link row, while Bar rows stand alone as separators.
    ''' </summary>
    Private Sub SaveStay(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Checked first because every file written later goes into this folder.
        If My.Computer.FileSystem.DirectoryExists(WebStoreFolder) = False Then
            Msg_Text = "No web store folder set ..."
            Msg_Text += "¦Please browse to set a valid Web Store Folder and try again."

            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            ShowMessage(Me)
            OK = False

            Exit Sub
        End If

        Dim Result As String
        Dim Logopath As String

        Logopath = Trim(Txt_LogoTarget.Text)

        ' A non-empty path to an existing file needs no action; only a blank or missing logo asks
        ' the user. Any non-empty string compares greater than "".
        If Logopath > "" And My.Computer.FileSystem.FileExists(Logopath) = True Then

        ElseIf Logopath = "" Then

            Msg_Text = "No logo image has been set ... "
            Msg_Text += "¦Your web Index page should have the contest logo set.¦"
            Msg_Text += "¦Use the Browse button to specify a valid logo file, or click the"
            Msg_Text += "¦Continue button below and set the logo image at a later tiime.¦"

            ' Captions are split on ¦. A Y result, from the first button, leaves the save with OK
            ' False, while N clears the logo and carries on.
            Msg_BtnTxt = "Back && set the logo¦Continue with no logo set"
            Msg_BtnDlg = "YN"
            Msg_Type = "E"

            Result = ShowMessage(Me)

            If Result = "Y" Then
                OK = False
                Exit Sub
            End If
            Btn_ClearTheLogo_Click(sender, e)

        Else

            ' Reached when a path is stored but no such file exists on this computer; choosing to
            ' go on clears that path as well.
            Msg_Text = "Logo image file Not found ... "
            Msg_Text += "¦The stored logo image file is not available in this computer.¦"
            Msg_Text += "¦Use the Browse button to specify a valid logo file, or click the"
            Msg_Text += "¦Exit button below to void the stored invalid path.¦"

            Msg_BtnTxt = "Back && set the logo¦Exit with no logo set"
            Msg_BtnDlg = "YN"
            Msg_Type = "E"

            Result = ShowMessage(Me)

            If Result = "Y" Then
                OK = False
                Exit Sub
            End If
            Btn_ClearTheLogo_Click(sender, e)

        End If

        If Trim(Txt_IndexFilename.Text) = "" Then

            If Trim(Txt_IndexFilename.Text) = "" Then

                Msg_Text = "No index page filename set ..."
                Msg_Text += "¦Please set a valid Web Index Page filename and try again.¦"
                Msg_Text += "¦To insert the default index page filename 'indexpage' click"
                Msg_Text += "¦'Use the default', or exit and enter the preferred filename."

                Msg_BtnTxt = "Use the default filename¦No - exit"

                Msg_BtnDlg = "YN"
                Msg_Type = "I"

                If ShowMessage(Me) <> "Y" Then
                    OK = False
                    Exit Sub
                End If

                ' The default name is shown and held for a second so the user sees it before the
                ' save continues.
                Txt_IndexFilename.Text = "indexpage"

                Txt_IndexFilename.Refresh()
                Threading.Thread.Sleep(1000)
                OK = True

            End If

        End If

        'Check : every line has a valid URL

        Dim z As Integer = 0

        ' A text row with a non-empty second column must be followed by a non-blank link row, and
        ' the pair is then skipped with z += 2; a separator or any other row advances by one. An
        ' empty list leaves z at 0, and the Until test 0 > -1 ends the loop at once.
        Do

            If LstV_IndexItems.Items.Count > 0 Then

                If LstV_IndexItems.Items(z).SubItems(1).Text > "" _
                    And LstV_IndexItems.Items(z).Text <> Bar Then

                    If Trim(LstV_IndexItems.Items(z + 1).Text) = "" Then

                        Msg_Text = "No internet link set ..."
                        Msg_Text += "¦Index line " & LstV_IndexItems.Items(z).SubItems(1).Text & " appears to have no link entered.¦"
                        Msg_Text += "¦Please set a valid internet link for this item and"
                        Msg_Text += "¦try again, or select the item and delete it."

                        Msg_BtnTxt = "O"
                        Msg_BtnDlg = "Y"
                        Msg_Type = "I"

                        ShowMessage(Me)
                        OK = False

                        Exit Sub

                    End If

                    z += 2

                Else

                    z += 1

                End If

            End If

        Loop Until z > LstV_IndexItems.Items.Count - 1

        ' Writes the resized logo into the store folder and sets OK; a failure there stops the
        ' save before any settings are written.
        UpdateLogoInfo()

        If OK = False Then
            Exit Sub
        End If

        Dim x As Integer
        Dim y As Integer
        Dim str As String
        Dim val As String

        If Txt_LogoTarget.Text <> "Something pretty" And Txt_LogoTarget.Text <> InvalidLogoTarget Then
            PutX(wtok & "indexlogopath", Txt_LogoTarget.Text)
        End If

        ' The folder shown in the label becomes the stored folder before the page is built from
        ' it.
        WebStoreFolder = Trim(Lab_WebStoreFolder.Text)

        StoreNewWSFpath()

        Dim newData As String

        'replace vbcr+vblf with token
        newData = Txt_PageHeader1.Text.Replace(vbCrLf, "[CrLf]")

        ' Keeps a multi-line header in one stored value, so each line break survives as the [CrLf]
        ' token.
        PutX(wtok & "indextitle1", newData)

        'replace vbcr+vblf with token
        newData = Txt_PageHeader2.Text.Replace(vbCrLf, "[CrLf]")

        PutX(wtok & "indextitle2", newData)

        PutX(wtok & "indexlogopath", Txt_LogoTarget.Text)
        ' Hsize and Fsize are the header and description point sizes that MakeWebIndexPage also
        ' writes into the template.
        PutX(wtok & "indexfontsize", Hsize)
        PutX(wtok & "indexdescsize", Fsize)
        PutX(wtok & "indexfilepath", Txt_IndexFilename.Text)

        If LstV_IndexItems.Items.Count > 0 Then

            x = 0
            y = 0

            ' Keys are numbered from 01 with two digits: y = 0 gives indextext01 and y = 9 gives
            ' indextext10. A separator row has no link row, so x -= 1 cancels half of the later x
            ' += 2 and the walk advances by one, storing #null data line# as the separator's link.
            ' Rows Item, link, Bar, Item, link are stored as 01 Item, 02 Bar, 03 Item.
            Do
                str = LstV_IndexItems.Items(x).Text

                If str = Bar Then

                    val = "#null data line#"
                    x -= 1
                Else

                    val = LstV_IndexItems.Items(x + 1).Text

                End If

                PutX(wtok & "indextext" & CStr(y + 1).PadLeft(2, "0"c), str)

                PutX(wtok & "indexlink" & CStr(y + 1).PadLeft(2, "0"c), val)

                y += 1
                x += 2

            Loop Until x >= LstV_IndexItems.Items.Count

        End If

        ' remove any lingering entries
        While InStr(DraratiaCtx, wtok & "indextext" & CStr(y + 1).PadLeft(2, "0"c)) > 0
            ' y now equals the count just written. Entries past it are left over from a longer
            ' earlier list. Deletion stops at the first number not found in DraratiaCtx.
            Delx(wtok & "indextext" & CStr(y + 1).PadLeft(2, "0"c))
            Delx(wtok & "indexlink" & CStr(y + 1).PadLeft(2, "0"c))
            y += 1
        End While

        ' The page is built only after the settings above are stored, from the same form values.
        MakeWebIndexPage(sender, e)

        'Upload support files

        SendSupportFiles()

        ' After a save no list row is selected for editing, so the edit and move buttons are
        ' disabled. IsUpdated is cleared, letting the form close without another save.
        Btn_ClearNewItem_Click(sender, e)

        IsUpdated = False

        Btn_SelectForEdit.Enabled = False
        Btn_Up.Enabled = False
        Btn_Down.Enabled = False
        Btn_UpUp.Enabled = False
        Btn_DownDown.Enabled = False
        Btn_Delete.Enabled = False

        My.Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Closes only when SaveStay left OK True; otherwise the form stays open on the message already
    ''' shown.
    ''' </summary>
    Private Sub SaveAndClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_SaveAndClose.Click

        SaveStay(sender, e)

        If OK = False Then Exit Sub

        Me.Close()

    End Sub

    ''' <summary>
    ''' Unsaved edits are saved first, and a failed save cancels the close. When reached from
    ''' SaveAndClose_Click, SaveStay has already cleared IsUpdated, so no second save runs. Both
    ''' paths that go on to the end call SaveCtxFile.
    ''' </summary>
    Private Sub Frm_WebIndexPageGenerator_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If IsUpdated = True Then
            SaveStay(sender, e)
            If OK = False Then
                e.Cancel = True
                Exit Sub
            End If
        End If
        Separator_Panel.Visible = False
        Btn_Separator.Enabled = True
        Frm_MainForm.SetMainMenus_FileOpen(sender, e, True)
        SaveCtxFile()
    End Sub

    ''' <summary>
    ''' Builds the page from one of three templates and writes two copies: the upload page
    ''' &lt;filename&gt;.htm from Rmaster, and Rbrowse.htm. Placeholders such as HeAdEr1, HeAdEr2,
    ''' LoGo, LinkItem, MiTeM and Ver: are replaced with form values. The M1 and M2 markers bound
    ''' the bullet line that is repeated for each item. The local WebStoreFolder is read from the
    ''' label, while links are compared with Module_Variables.WebStoreFolder.
    ''' </summary>
    Private Sub MakeWebIndexPage(ByVal sender As Object,
                                      ByVal e As System.EventArgs)

        Dim A As String
        Dim B As String
        Dim Logofilename As String
        Dim BulletLineMidX As String
        Dim Blu_5x5dotGifTag As String
        Dim Blu_17x17dotGifTag As String
        Dim ReloadPeriod As String
        Dim Invisigif As String
        Dim WebStoreFolder As String
        Dim Rec As Integer
        Dim Inccivabuttons As Boolean
        Dim k As Integer

        Invisigif = "<img border=""0"" src=""LogoFileNameAndSuffix"">"
        ReloadPeriod = "<meta http-equiv=""refresh"" content=""300"">"

        Blu_5x5dotGifTag = "width=""5"" height=""5"""

        Blu_17x17dotGifTag = "width=""17"" height=""17"""

        WebStoreFolder = Trim(Lab_WebStoreFolder.Text)

        Rec = 0

        ' Inccivabuttons records which template was loaded, because only the blog variant has its
        ' height placeholder resized at the end.
        If Chk_IncCIVAbuttons.Checked = True Then

            ' The blog variant is used only when draratia_blog.htm exists in the store folder.
            If My.Computer.FileSystem.FileExists(WebStoreFolder & "/draratia_blog.htm") = True Then
                Rmaster = File.ReadAllText(DirAppc & "/ConSys_IndexPage_incblog.htm")
                Inccivabuttons = True
            Else
                Rmaster = File.ReadAllText(DirAppc & "/ConSys_IndexPage_excblog.htm")
                Inccivabuttons = False
            End If

        Else
            Rmaster = File.ReadAllText(DirAppc & "/ConSys_IndexPage_excbtns.htm")
            Inccivabuttons = False
        End If

        GetxFlags()

        ' Character 40 of Flags, loaded by GetxFlags, turns on the refresh tag, which makes
        ' browsers reload the page every 300 seconds.
        If Mid(Flags, 40, 1) = "Y" Then

            Rmaster = TxReplace(Rmaster, "<!-- Auto-Refresh-here -->", ReloadPeriod, 0)

        End If

        Rmaster = TxReplace(Rmaster, "Index Page", "Reports for " & NameEvent, CompareMethod.Text)

        Logofilename = ""

        ' Character 79 of Flags picks the bullet image; any unlisted value falls back to the power
        ' image, the same as P.
        Select Case Mid(Flags, 79, 1)

            Case "P"

                Logofilename = "DRARATIA_indexbullet-power.png"

            Case "G"

                Logofilename = "DRARATIA_indexbullet-glider.png"

            Case "T"

                Logofilename = "DRARATIA_indexbullet-triangle1.png"

            Case "U"

                Logofilename = "DRARATIA_indexbullet-triangle2.png"

            Case "R"

                Logofilename = "DRARATIA_indexbullet-round1.png"

            Case "S"

                Logofilename = "DRARATIA_indexbullet-round2.png"

            Case Else

                Logofilename = "DRARATIA_indexbullet-power.png"

        End Select

        Rmaster = TxReplace(Rmaster, "DRARATIA_indexbullet.png", Logofilename, CompareMethod.Text)

        If Trim(Txt_LogoTarget.Text) > "" Then

            A = "indexlogo.png"

            Invisigif = TxReplace(Invisigif, "LogoFileNameAndSuffix", A, CompareMethod.Text)
            Rmaster = TxReplace(Rmaster, "LoGo", Invisigif, CompareMethod.Text)

        Else
            'if no logo then 
            'remove sections of text and 
            'Adjust prior line spacings

            'shorten carried-forward
            'amended file content if required

            Dim AP As Integer = InStr(Rmaster, "<!--H1-->", CompareMethod.Text)
            Dim BQ As Integer = InStr(Rmaster, "<!--H2-->", CompareMethod.Text)
            Dim CR As Integer = InStr(Rmaster, "<!--H3-->", CompareMethod.Text)

            If Trim(Txt_PageHeader1.Text) > "" Then
                Rmaster = TxReplace(Rmaster, "LoGo", "", CompareMethod.Text)
            Else
                ' With neither a logo nor a first header, cuts the text between the H1 and H2
                ' markers. Left keeps everything up to and including the < at AP, and Right
                ' resumes one past BQ, so the H2 marker is rebuilt whole. With AP = 10, BQ = 50
                ' and length 100, characters 1 to 10 and 51 to 100 remain.
                Rmaster = Strings.Left(Rmaster, AP) & Strings.Right(Rmaster, Len(Rmaster) - BQ)
            End If
        End If

        ' i holds the position of the first table5. The header's italic, bold and text edits are
        ' passed this position, and the event line below uses table8 the same way.
        Dim i As Integer = InStr(Rmaster, "table5", CompareMethod.Binary)

        If Ckb_HeaderItalic.Checked = True Then

        Else
            Rmaster = TxReplace(Rmaster, "; font-style:italic", "", i)
        End If

        If Ckb_HeaderBold.Checked = True Then

        Else
            Rmaster = TxReplace(Rmaster, "; font-weight:700", "", i)
        End If

        If Trim(Txt_PageHeader1.Text.PadRight(1, " "c)) > "" Then

            B = Trim(Txt_PageHeader1.Text)

            ' Each of these loops repeats TxReplace until OK reads False, so it depends on
            ' TxReplace setting that shared flag. Spaces become &nbsp; so that runs of spaces
            ' survive in HTML.
            Do
                B = TxReplace(B, vbCrLf, "<br>", CompareMethod.Text)
            Loop Until OK = False

            Do
                B = TxReplace(B, " ", "&nbsp;", CompareMethod.Text)
            Loop Until OK = False

            ' Replaces the template's 25pt header size with Hsize.
            Rmaster = TxReplace(Rmaster, "font-size: 25pt", "font-size: " & Hsize & "pt", i)

            Rmaster = TxReplace(Rmaster, "HeAdEr1", B, i)

        Else
            'or just remove the control text

            Rmaster = TxReplace(Rmaster, "HeAdEr1", "", i)

        End If

        i = InStr(Rmaster, "table8", CompareMethod.Binary)

        If Ckb_EventItalic.Checked = True Then

        Else
            Rmaster = TxReplace(Rmaster, "; font-style:italic", "", i)
        End If

        If Ckb_EventBold.Checked = True Then

        Else
            Rmaster = TxReplace(Rmaster, "; font-weight:700", "", i)
        End If

        If Trim(Txt_PageHeader2.Text) > "" Then

            B = Trim(Txt_PageHeader2.Text).PadRight(1, " "c)

            Do
                B = TxReplace(B, vbCrLf, "<br>", CompareMethod.Text)
            Loop Until OK = False

            ' Unlike the other edits in this section, this size replacement is given
            ' CompareMethod.Text rather than the table8 position.
            Rmaster = TxReplace(Rmaster, "font-size: 11pt", "font-size: " & Fsize & "pt", CompareMethod.Text)

            Do
                B = TxReplace(B, " ", "&nbsp;", CompareMethod.Text)
            Loop Until OK = False

            Rmaster = TxReplace(Rmaster, "HeAdEr2", B, i)

        Else

            Rmaster = TxReplace(Rmaster, "HeAdEr2", "", i)

        End If

        'this part of the code extracts a 'bullet link'
        'line for reuse with each index item

        BulletLineMidX = ""

        ' More than one row means at least one text-and-link pair. Otherwise MiTeM is blanked and
        ' the template's bullet line stays in place.
        If LstV_IndexItems.Items.Count > 1 Then

            i = InStr(Rmaster, "<!--M1-->", CompareMethod.Binary)
            k = InStr(Rmaster, "<!--M2-->", CompareMethod.Binary)

            ' Takes the text from the start of the M1 marker to two characters short of M2, then
            ' appends vbCrLf to give the reusable bullet line.
            BulletLineMidX = Mid(Rmaster, i, k - i - 2) & vbCrLf
            ' The template's own line is taken out, and each item adds its copy in list order.
            Rmaster = Strings.Left(Rmaster, i - 1) & Strings.Mid(Rmaster, k)

        Else

            Rmaster = TxReplace(Rmaster, "MiTeM", "", CompareMethod.Text)

        End If

        ' Rbrowse starts as the same template; the two copies differ only in how local links are
        ' written.
        Rbrowse = Rmaster

        ' Rec counts every entry, separators included, for the height set below. Text rows step by
        ' two over their link row; a separator has no link row, so w -= 1 makes the step one.
        For w = 0 To LstV_IndexItems.Items.Count - 1 Step 2

            Rec += 1

            A = Trim(LstV_IndexItems.Items(w).Text)

            If A <> Trim(Bar) Then

                ' Each item first inserts a fresh copy of the bullet line before the last M2
                ' marker, so the LinkItem and MiTeM replacements below land in that copy.
                i = InStrRev(Rmaster, "<!--M2-->", -1, CompareMethod.Binary)

                Rmaster = Strings.Left(Rmaster, i - 1) & BulletLineMidX & Strings.Right(Rmaster, Len(Rmaster) - i + 1)

                i = InStrRev(Rbrowse, "<!--M2-->", -1, CompareMethod.Binary)

                Rbrowse = Strings.Left(Rbrowse, i - 1) & BulletLineMidX & Strings.Right(Rbrowse, Len(Rbrowse) - i + 1)

                B = LstV_IndexItems.Items(w + 1).Text

                ' Links inside the module's store folder are cut to the part after the position
                ' LastSlash returns, so Rmaster holds bare file names next to the uploaded page.
                If B.StartsWith(Module_Variables.WebStoreFolder) = True Then

                    i = LastSlash(B)

                    B = Strings.Right(B, Len(B) - i)

                End If

                Rmaster = TxReplace(Rmaster, "LinkItem", B, CompareMethod.Text)

                ' Rbrowse keeps http links as they are and gives every other link the full folder
                ' path, so the local copy opens files from the store folder.
                If B.StartsWith("http") = True Then

                    Rbrowse = TxReplace(Rbrowse, "LinkItem", B, CompareMethod.Text)

                Else

                    Rbrowse = TxReplace(Rbrowse, "LinkItem", Module_Variables.WebStoreFolder & "/" & B, CompareMethod.Text)

                End If

                Rmaster = TxReplace(Rmaster, "MiTeM", A, CompareMethod.Text)

                Rbrowse = TxReplace(Rbrowse, "MiTeM", A, CompareMethod.Text)

            Else

                ' Turns a copy of the bullet line into a separator. Spaces are removed, the bullet
                ' is swapped for a 5x5 transparent image at 5x5 size, and the link is replaced by
                ' a 125 by 1 grey line image.
                B = BulletLineMidX

                B = TxReplace(B, "&nbsp;", "", CompareMethod.Text)
                B = TxReplace(B, Logofilename, "5x5-transparent.gif", CompareMethod.Text)
                B = TxReplace(B, Blu_17x17dotGifTag, Blu_5x5dotGifTag, CompareMethod.Text)
                B = TxReplace(B, "<a href=""LinkItem"">MiTeM</a>", "<img border=""0"" src=""125x1Grey.gif"" width=""125"" height=""1"">", CompareMethod.Text)

                'while we are at it, insert a separator line

                i = InStrRev(Rmaster, "<!--M2-->", -1, CompareMethod.Binary)

                Rmaster = Strings.Left(Rmaster, i - 1) & B & Strings.Right(Rmaster, Len(Rmaster) - i + 1)

                i = InStrRev(Rbrowse, "<!--M2-->", -1, CompareMethod.Binary)

                Rbrowse = Strings.Left(Rbrowse, i - 1) & B & Strings.Right(Rbrowse, Len(Rbrowse) - i + 1)

                w -= 1

            End If

        Next w

        ' Ver: placeholders are filled with the software version, SoftVer.
        Rmaster = TxReplace(Rmaster, "Ver:", SoftVer, CompareMethod.Text)
        Rbrowse = TxReplace(Rbrowse, "Ver:", SoftVer, CompareMethod.Text)

        If Inccivabuttons = True Then

            ' Height is 20 per entry with a floor of five entries, so 3 entries give 100 and 8
            ' give 160. The value replaced is the 99 placeholder wrapped in Invts.
            If Rec < 5 Then
                Rec = 5
            End If

            'lsitems * 20
            Rmaster = TxReplace(Rmaster, "height=" & Invts & "99" & Invts, "height=" & Invts & CStr(Rec * 20) & Invts, CompareMethod.Text)

            Rbrowse = TxReplace(Rbrowse, "height=" & Invts & "99" & Invts, "height=" & Invts & CStr(Rec * 20) & Invts, CompareMethod.Text)

        End If

        ' ResetUploadDriver receives the index file path together with the browse copy before the
        ' files are written. The upload copy goes to the chosen filename, and the browse copy
        ' always goes to Rbrowse.htm.
        ResetUploadDriver(WebStoreFolder & "/" & Txt_IndexFilename.Text & ".htm", Rbrowse)

        FileTx(WebStoreFolder & "/" & Trim(Txt_IndexFilename.Text) & ".htm", Rmaster)

        'This permits dynamic review of progress/points and final results pages
        'prior to 'resetting' and publishing.
        FileTx(WebStoreFolder & "/Rbrowse.htm", Rbrowse)

    End Sub

    ''' <summary>
    ''' Resizes Bmap to LogoW by LogoH with bicubic interpolation and saves it as indexlogo.png in
    ''' WebStoreFolder, the name MakeWebIndexPage places in the page. ShowLogoBrowserSize is called
    ''' before LogoW and LogoH are read. Any exception shows a message naming the target path and
    ''' sets OK to False.
    ''' </summary>
    Private Sub UpdateLogoInfo()

        Dim Logofilepath As String
        Dim Logofilename As String
        Dim myFileNum As Integer = FreeFile()

        If Txt_LogoTarget.Text <> InvalidLogoTarget And Txt_LogoTarget.Text > "" _
            And Txt_LogoTarget.Text <> "Something pretty" Then

            Logofilepath = Trim(Txt_LogoTarget.Text)
            ' The name after the last slash must be non-empty, so a path ending in a slash is not
            ' resized.
            Logofilename = Strings.Right(Logofilepath, Len(Logofilepath) - LastSlash(Logofilepath))

            If Logofilename > "" Then
                Try
                    OK = True
                    Logofilepath = WebStoreFolder & "/indexlogo.png"

                    'resize logo per user set dimensions ...

                    ShowLogoBrowserSize()
                    Dim PixDepth As Imaging.PixelFormat = Bmap.PixelFormat
                    Dim newImage As New Bitmap(LogoW, LogoH)

                    Dim grafix As Graphics = Graphics.FromImage(newImage)
                    grafix.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
                    grafix.DrawImage(Bmap, New Rectangle(0, 0, LogoW, LogoH), 0, 0, Bmap.Width, Bmap.Height, GraphicsUnit.Pixel)

                    ' An existing indexlogo.png is deleted first so that the new PNG replaces it.
                    If My.Computer.FileSystem.FileExists(Logofilepath) = True Then
                        My.Computer.FileSystem.DeleteFile(Logofilepath)
                    End If
                    newImage.Save(Logofilepath, System.Drawing.Imaging.ImageFormat.Png)

                    newImage.Dispose()

                Catch ex As Exception

                    Msg_Text = "Logo image file Not found"
                    Msg_Text += "¦Can't find:¦ ¦ " & Logofilepath & "¦ "
                    Msg_Text += "¦Please re-set the logo file/path."

                    Msg_BtnTxt = "O"

                    Msg_BtnDlg = "Y"
                    Msg_Type = "I"

                    ShowMessage(Me)
                    OK = False
                End Try
            End If
        Else
            ' InvalidLogoTarget stops the save, while a blank field resets the colour and passes.
            ' Any other text here keeps whatever OK already holds.
            If Txt_LogoTarget.Text = InvalidLogoTarget Then
                OK = False
            Else
                If Txt_LogoTarget.Text = "" Then
                    Txt_LogoTarget.BackColor = Color.Ivory
                    OK = True
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Any edit to the headers or the filename marks the form as changed, so closing will try to
    ''' save.
    ''' </summary>
    Private Sub Some_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_PageHeader1.TextChanged, Txt_PageHeader2.TextChanged, Txt_IndexFilename.TextChanged
        IsUpdated = True
    End Sub

    ''' <summary>
    ''' Strips characters with codes below 33, control characters and spaces, from the end of the
    ''' first header, stopping at the first printable one. 'Title ' followed by CrLf becomes
    ''' 'Title', and leading or inner whitespace is kept.
    ''' </summary>
    Private Sub CleanUp_Txt_PageHeader1dotText(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim n As Integer
        Dim i As Integer

        i = Len(Txt_PageHeader1.Text)
        For n = i To 1 Step -1
            If Asc(Mid(Txt_PageHeader1.Text, n, 1)) < 33 Then
                Txt_PageHeader1.Text = Strings.Left(Txt_PageHeader1.Text, Len(Txt_PageHeader1.Text) - 1)
            Else
                Exit For
            End If
        Next
    End Sub

End Class
