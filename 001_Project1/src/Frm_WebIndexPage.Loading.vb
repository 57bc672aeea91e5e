' Restores a web index page's settings into this form and lets the user change the header text
' styles. Load reads parameters whose keys start with "web_" through GetX and writes defaults back
' through PutX. It restores the logo preview, header texts, font sizes, option boxes and bullet
' picture, then rebuilds the menu list from numbered text/link pairs. FrmShown stays False during
' Load, so the style check-box handler ignores the changes Load makes and only saves genuine user
' changes. Shown then runs startup checks, key presses are routed to save or help, and the bullet
' button opens a context menu of bullet styles.
Partial Public Class Frm_WebIndexPage
    Inherits System.Windows.Forms.Form

    Private Sub Frm_WebIndexPageGenerator_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LocateForm(Me, Xloc, 70, Yloc, 35)
        Xloc += (2 * 35)
        Yloc -= 35
        LoadCtxFile()
        FrmShown = False
        wtok = "web_" : ItemInstr = "Or - enter an individual report title here:"
        PostNew = "Add this item" & vbCrLf & "to the menu list" : PostBack = "Update menu" & vbCrLf & "list with this info"
        LogoPathProb = False : WrongDone = False
        Lab_ImageResize.Enabled = False
        WebIndPage.Clear()
        InvalidLogoTarget = " This contest file has a non-valid logo specified"
        Txt_SetItemLink.Text = ""
        GetStoredWSFpath() : PutWSFintoTextBox(Lab_WebStoreFolder.Text)
        WebMenuPath = Trim(Lab_WebStoreFolder.Text)
        If WebMenuPath = "" Then Btn_AddKeyReports.Enabled = False
        Txt_IndexFilename.Text = GetX(wtok & "indexfilepath")
        Dim s As String = GetX(wtok & "indexlogopath")
        ' Any non-empty stored path sorts after "", so this branch runs whenever a logo path
        ' exists.
        If s > "" Then ' Logo path has already been defined, so need to reinstate that 
            Txt_LogoTarget.Text = s
            ' If the stored file no longer exists, the text box shows a warning instead of the
            ' path and WrongDone is set.
            If My.Computer.FileSystem.FileExists(s) Then
                Try
                    Bmap = Bitmap.FromFile(Txt_LogoTarget.Text)
                    PicBox_Logo.Image = Bmap
                    Lab_LogoOriginalSize.Text = "Original size: " & Bmap.Width & " by " & Bmap.Height & " px"
                    ' Mid returns "" when Flags is shorter than 78 characters, so a short Flags
                    ' falls back to "T".
                    s = Trim(Mid(Flags, 78, 1))
                    If s = "" Then s = "T"
                    ' The zoom letter becomes a percentage in steps of 5: "T" is Asc 84, so
                    ' (84-64)*5 = 100%, and "J" gives 50%.
                    IndexLogoZoom = (Asc(s) - 64) * 5
                    ' Sizes round half up: a 301 px wide logo at 50% gives Int(0.5+150.5) = 151
                    ' px.
                    Lab_ImageSize.Text = "Logo is " & Int(0.5 + (Bmap.Width * IndexLogoZoom / 100)) & " x " & Int(0.5 + (Bmap.Height * IndexLogoZoom / 100)) & " px"
                    Lab_ImageResize.Enabled = True
                Catch ex As Exception : LogoPathProb = True : Lab_ImageSize.Text = "No logo set ..." : WebIndPage.Add(Space(100)) : End Try
            Else : WrongDone = True : Txt_LogoTarget.Text = InvalidLogoTarget
            End If
        End If
        s = GetX(wtok & "indextitle1")
        ' Line breaks are stored as the token "[CrLf]" and turned back into real breaks for
        ' display.
        If s > "" Then s = s.Replace("[CrLf]", vbCrLf)
        Txt_PageHeader1.Text = s
        s = GetX(wtok & "indextitle2")
        If s > "" Then s = s.Replace("[CrLf]", vbCrLf)
        Txt_PageHeader2.Text = s

        Hsize = GetX(wtok & "indexfontsize")
        ' Val of an empty or non-numeric value is 0, so a missing size also falls back to 24 pt;
        ' the clamped value is written back below.
        If Val(Hsize) < 16 Or Val(Hsize) > 48 Then Hsize = 24
        TrackBar_tx1.Value = Hsize
        Lab_MainTitleSize.Text = Hsize & " pt"
        PutX(wtok & "indexfontsize", Hsize)

        s = GetX(wtok & "indextitle1bold")
        ' These four defaults make the style pair read by SetMainTextStyles a two-letter Y/N code
        ' on first use.
        If s = "" Then s = "Y" : PutX(wtok & "indextitle1bold", s)  ' initialise if parameter does not exist
        s = GetX(wtok & "indextitle1italic")
        If s = "" Then s = "Y" : PutX(wtok & "indextitle1italic", s)
        s = GetX(wtok & "indextitle2bold")
        If s = "" Then s = "N" : PutX(wtok & "indextitle2bold", s)
        s = GetX(wtok & "indextitle2italic")
        If s = "" Then s = "N" : PutX(wtok & "indextitle2italic", s)

        Fsize = GetX(wtok & "indexdescsize")
        ' Same clamp for the description size, limited to 10–18 pt with 11 pt as the default.
        If Val(Fsize) < 10 Or Val(Fsize) > 18 Then Fsize = 11
        TrackBar_tx2.Value = Fsize
        Lab_EventTitleSize.Text = Fsize & " pt"
        PutX(wtok & "indexdescsize", Fsize)

        ' This runs before FrmShown is set, so the check boxes it ticks do not trigger saves in
        ' Ckb_BoldItalic_CheckedChanged.
        SetMainTextStyles(sender, e)
        GetxFlags()
        s = Mid(Flags, 40, 1)
        If s <> "N" Then Chk_AutoRefresh.Checked = True Else Chk_AutoRefresh.Checked = False

        ' Any character other than "N", including a blank or missing position, counts as on.
        s = Mid(Flags, 50, 1) 'Position 50 process:  CIVA button: Y/N
        If s <> "N" Then Chk_IncCIVAbuttons.Checked = True Else Chk_IncCIVAbuttons.Checked = False

        If Mid(Flags, 40, 1) <> "N" Then Chk_AutoRefresh.Checked = True Else Chk_AutoRefresh.Checked = False
        ' Position 79 picks the bullet picture, and a blank means "P". A letter not listed below
        ' leaves the button image unchanged.
        s = Trim(Mid(Flags, 79, 1))
        If s = "" Then s = "P"
        Select Case s
            Case "P" : Btn_BulletShow.Image = Image.FromFile(DirAppc & "/DRARATIA_indexbullet-power.png")
            Case "G" : Btn_BulletShow.Image = Image.FromFile(DirAppc & "/DRARATIA_indexbullet-glider.png")
            Case "R" : Btn_BulletShow.Image = Image.FromFile(DirAppc & "/DRARATIA_indexbullet-round1.png")
            Case "S" : Btn_BulletShow.Image = Image.FromFile(DirAppc & "/DRARATIA_indexbullet-round2.png")
            Case "T" : Btn_BulletShow.Image = Image.FromFile(DirAppc & "/DRARATIA_indexbullet-triangle1.png")
            Case "U" : Btn_BulletShow.Image = Image.FromFile(DirAppc & "/DRARATIA_indexbullet-triangle2.png")
        End Select
        ' Removes the first item repeatedly until the list is empty, before the list is rebuilt
        ' from the stored parameters.
        Do While LstV_IndexItems.Items.Count > 0
            LstV_IndexItems.Items(0).Remove()
        Loop
        ' Rebuild the list of report links for the menu points:
        Dim cntr As Integer = 1, menuctr As Integer = 1
        Do
            ' Keys are numbered with two digits ("indextext01", "indextext02", …), and the first
            ' empty text ends the list. A gap in the numbering therefore hides every entry after
            ' it.
            s = GetX(wtok & "indextext" & cntr.ToString.PadLeft(2, "0"c))
            If s = "  --------------------------" Then  ' For legacy parameters, up to 2016
                s = Bar
            End If
            If s > "" Then
                Dim t As String = GetX(wtok & "indexlink" & cntr.ToString.PadLeft(2, "0"c))
                Select Case s
                    ' Separators get a blank sub-item, are shown grey and do not advance the menu
                    ' number.
                    Case Bar
                        LV_item = LstV_IndexItems.Items.Add(Bar)
                        LV_item.SubItems.Add(" ") : LV_item.ForeColor = Color.Gray
                    ' The loop still moves on to the next number after a hidden line, and menuctr
                    ' is not advanced.
                    Case "#null data line#" ' do nothing - a hidden line for the user
                    Case Else
                        ' Each real entry adds two rows: the title with its menu number, then its
                        ' link marked "└►" underneath.
                        LV_item = LstV_IndexItems.Items.Add(s) : LV_item.SubItems.Add(menuctr) : LV_item.ForeColor = Color.MediumBlue
                        s = Trim(wtok)
                        Dim z As String = t
                        LV_item = LstV_IndexItems.Items.Add(z) : LV_item.SubItems.Add("└►")
                        ' The test is case-insensitive, so both "HTTP" and "http" links are shown
                        ' dark red and any other link black.
                        If LCase(z).StartsWith("http") Then LV_item.ForeColor = Color.DarkRed Else LV_item.ForeColor = Color.Black
                        menuctr += 1
                End Select
            Else : Exit Do
            End If
            cntr += 1
        Loop
        DoTooltips()
        Lab_ToDo.Text = ItemInstr
        Txt_SetItemTitle.Text = "" : Btn_PostItem.Text = PostNew
        Btn_PostItem.Enabled = False : Btn_SelectForEdit.Enabled = False
        Btn_ClearNewItem.Enabled = False : Btn_Up.Enabled = False
        Btn_UpUp.Enabled = False : Btn_Down.Enabled = False
        Btn_DownDown.Enabled = False : Btn_Delete.Enabled = False
        Btn_ClearSelections.Enabled = False : PanTx1.Visible = False : PanTx2.Visible = False
        ' Intervals are in milliseconds.
        Timer_ScrollMsg.Interval = 1500 : Timer_LineSelect.Interval = 250 : Timer_TxtShow.Interval = 4000
        Separator_Panel.Visible = False
        SetTheHeaderStripColours(Me)
        FrmShown = True


    End Sub

    Private Sub SetMainTextStyles(sender As Object, e As EventArgs)
        ' Bold and italic flags are joined into one code such as "YN". PadRight only fills an
        ' empty value with a space, so an empty or longer value falls to Case Else.
        Select Case GetX(wtok & "indextitle1bold").ToString.PadRight(1, " "c) & GetX(wtok & "indextitle1italic").ToString.PadRight(1, " "c)
            Case "NN"
                Txt_PageHeader1.Font = FntTimesRegUpr12 : Ckb_HeaderBold.Checked = False : Ckb_HeaderItalic.Checked = False
            Case "NY"
                Txt_PageHeader1.Font = FntTimesRegIta12 : Ckb_HeaderBold.Checked = False : Ckb_HeaderItalic.Checked = True
            Case "YN"
                Txt_PageHeader1.Font = FntTimesBldUpr12 : Ckb_HeaderBold.Checked = True : Ckb_HeaderItalic.Checked = False
            Case "YY"
                Txt_PageHeader1.Font = FntTimesBldIta12 : Ckb_HeaderItalic.Checked = True : Ckb_HeaderBold.Checked = True
            ' Used when the stored pair is not a plain two-letter Y/N code.
            Case Else ' Assume default of bold and not italic
                Txt_PageHeader1.Font = FntTimesBldUpr12 : Ckb_HeaderBold.Checked = True : Ckb_HeaderItalic.Checked = False
                PutX(wtok & "indextitle1bold", "Y") : PutX(wtok & "indextitle1italic", "N") ' Set default condition
        End Select

        ' Same decoding for the second header, which defaults to not bold and not italic.
        Select Case GetX(wtok & "indextitle2bold").ToString.PadRight(1, " "c) & GetX(wtok & "indextitle2italic").ToString.PadRight(1, " "c)
            Case "NN"
                Txt_PageHeader2.Font = FntTimesRegUpr12 : Ckb_EventBold.Checked = False : Ckb_EventItalic.Checked = False
            Case "NY"
                Txt_PageHeader2.Font = FntTimesRegIta12 : Ckb_EventBold.Checked = False : Ckb_EventItalic.Checked = True
            Case "YN"
                Txt_PageHeader2.Font = FntTimesBldUpr12 : Ckb_EventBold.Checked = True : Ckb_EventItalic.Checked = False
            Case "YY"
                Txt_PageHeader2.Font = FntTimesBldIta12 : Ckb_EventBold.Checked = True : Ckb_EventItalic.Checked = True
            Case Else ' Assume default of not bold and not italic
                Txt_PageHeader2.Font = FntTimesRegUpr12 : Ckb_EventBold.Checked = False : Ckb_EventItalic.Checked = False
                PutX(wtok & "indextitle1bold", "N") : PutX(wtok & "indextitle1italic", "N") ' Set default condition
        End Select

    End Sub

    Private Sub Ckb_BoldItalic_CheckedChanged(sender As Object, e As EventArgs) Handles Ckb_EventBold.CheckedChanged, Ckb_EventItalic.CheckedChanged, Ckb_HeaderBold.CheckedChanged, Ckb_HeaderItalic.CheckedChanged
        ' Bold/unbold, Italic/not italic toggles 
        If FrmShown = False Then Exit Sub
        ' All four flags are saved on any single change, so the stored parameters always match
        ' every box.
        Select Case Ckb_HeaderBold.Checked
            Case True : PutX(wtok & "indextitle1bold", "Y")
            Case Else : PutX(wtok & "indextitle1bold", "N")
        End Select
        Select Case Ckb_HeaderItalic.Checked
            Case True : PutX(wtok & "indextitle1italic", "Y")
            Case Else : PutX(wtok & "indextitle1italic", "N")
        End Select
        Select Case Ckb_EventBold.Checked
            Case True : PutX(wtok & "indextitle2bold", "Y")
            Case Else : PutX(wtok & "indextitle2bold", "N")
        End Select
        Select Case Ckb_EventItalic.Checked
            Case True : PutX(wtok & "indextitle2italic", "Y")
            Case Else : PutX(wtok & "indextitle2italic", "N")
        End Select
        ' Re-applies the fonts from the newly stored flags, so the display and stored values stay
        ' in step.
        SetMainTextStyles(sender, e)
    End Sub

    Private Sub Frm_WebIndexPageGenerator_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Pre_2014_WebDataMsg()
        WebStoreFolderIsFalse(sender, e)
        ' Runs after the startup messages, so the form starts with IsUpdated False even if those
        ' checks changed values.
        IsUpdated = False
    End Sub

    Private Sub AnyTime_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Return values other than these two are ignored.
        Select Case HandleKeyDownResponse(sender, e)
            Case "Save Stay"
                SaveStay(sender, e)
            Case "Help!"
                ' The help page is chosen by the form's name.
                ShowHelpPage(Me.Name.ToString)
        End Select
    End Sub

    Private Sub ShowBulletList(sender As Object, e As MouseEventArgs) Handles Btn_BulletShow.MouseDown
        ' The check keeps a second press from reopening the menu while it is already open.
        If ContextMenuBullets.Visible = False Then
            ' The menu opens 50 px above the top of the bullet button.
            ContextMenuBullets.Show(Btn_BulletShow, 0, -50)
        End If
    End Sub


End Class
