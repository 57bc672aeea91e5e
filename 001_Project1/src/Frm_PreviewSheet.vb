''' <summary>
''' Shows PrintDocument1 in a one-page print preview, and zooms, sizes and places its window to fit
''' the paper and the screen. Load reads the background colour from acrodata.txt and the saved zoom
''' from two characters of Flags, builds the zoom list, then calls the zoom handler, which sets the
''' preview zoom, the window size and the window position. NotNow makes TextChanged and SizeChanged
''' return early while setup or a list rebuild is running. PrevLocX and PrevLocY carry the window's
''' last position from a move to the next resize. The page buttons change StartPage, the print
''' buttons set PreviewToPrint for the caller and close the form, and closing writes the zoom back
''' to Flags, saves the ctx file and undoes the Mono handling that Load attached.
''' </summary>
Public Class Frm_PreviewSheet

    Friend zs As String
    Friend PrevLocX As Integer
    Friend PrevLocY As Integer
    Friend CurHandOpen As Cursor
    Friend CurHandShut As Cursor
    Friend CurrentPage As Integer
    Friend DblClickFSscrn As Boolean
    Friend Yadd As Integer
    Friend LineNum As Integer
    Friend abc As Integer
    Friend FormHeight As Integer
    Friend FormWidth As Integer
    Friend NotNow As Boolean
    Friend NorNow As Boolean
    Friend SizeRevised As Boolean
    Friend Zume As Integer
    ''' <summary>
    ''' Zoom percentages offered in the combo, in ascending order; BuildCombo may swap this for a
    ''' twelve-entry array that also holds a custom value.
    ''' </summary>
    Friend Zooms() As Integer = {50, 70, 90, 100, 110, 120, 135, 150, 180, 250, 400}
    Friend WideHigh As String
    Friend ZoomBefFSscrn As String

    Friend ZoomFinal As String

    Private Sub Frm_PreviewHolder_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        NotNow = True
        SetPreviewPages()

        ' Three 3-character numeric fields start at positions 10, 13 and 16, and each goes through
        ' CheckTheColour. They become the red, green and blue arguments of FromArgb in that order.
        Dim A = System.IO.File.ReadAllText(DirSupp & "/acrodata.txt")
        Dim Bin, Gin, Rin As String
        Dim CoolR As Integer
        Bin = Val(Mid(A, 10, 3))
        CoolR = Bin : CheckTheColour(CoolR) : Bin = CoolR
        Gin = Val(Mid(A, 13, 3))
        CoolR = Gin : CheckTheColour(CoolR) : Gin = CoolR
        Rin = Val(Mid(A, 16, 3))
        CoolR = Rin : CheckTheColour(CoolR) : Rin = CoolR
        PrintPrevCtrl.BackColor = Color.FromArgb(CInt(Bin), CInt(Gin), CInt(Rin))


        ' SET THE DESIRED SIZE OF THE WINDOW

        Dim SheetSize As Size
        If Pset.Landscape = True Then
            ' PaperSize is in hundredths of an inch, so a portrait Letter sheet of 850 x 1100
            ' gives a minimum window of 850*0.48+80 = 488 by 1100*0.48+100 = 628. Landscape swaps
            ' the paper's sides and uses smaller margins.
            SheetSize.Width = Pset.PaperSize.Height * 0.48 + 38
            SheetSize.Height = Pset.PaperSize.Width * 0.48 + 82
            Me.MinimumSize = SheetSize
        Else
            SheetSize.Width = Pset.PaperSize.Width * 0.48 + 80
            SheetSize.Height = Pset.PaperSize.Height * 0.48 + 100
            Me.MinimumSize = SheetSize
        End If
        LineNum = 1
        CurrentPage = 0
        ' The window opens at 15,15; LocationChanged then records each move.
        PrevLocX = 15 : PrevLocY = 15

        Me.PrintPrevCtrl.StartPage = CurrentPage
        Me.PrintPrevCtrl.Columns = 1
        Me.PrintPrevCtrl.Rows = 1
        Me.PrintPrevCtrl.InvalidatePreview() ' each showing draws its document afresh, not the pages kept from the last
        Me.DblClickFSscrn = False
        PrintDocument1.DefaultPageSettings = Pset
        ' Attached on every Load and removed in FormClosing, so the document holds at most one
        ' copy of this handler.
        AddHandler PrintPrevCtrl.Document.QueryPageSettings, AddressOf PreviewPageTurned
        ZoomBefFSscrn = 0

        ' Two letters decode as base 26 with '@' as zero, low digit first: "EE" gives 5 + 5*26 =
        ' 135.
        GetxFlags() : Zume = Val(Asc(Mid(Flags, 56, 1)) - 64 + (Asc(Mid(Flags, 57, 1)) - 64) * 26)
        BuildCombo(sender, e)
        HelpPanel.Visible = False
        PreviewToPrint = ""
        NotNow = False

        ' BuildCombo's SelectedIndex change was ignored while NotNow was True, so this call
        ' applies the zoom, the window size and the position once.
        Combo_Zoom_TextChanged(sender, e)

        Me.BringToFront() : Me.TopMost = True : Me.Focus()

    End Sub


    Private Sub BuildCombo(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Puts the ZOOM percent or factor into the zoom number into Combo_Zoom and
        '  will set the correct combo photo 

        Dim IndexWas = Array.IndexOf(Zooms, Zume)
        ' test if specially selected Zoom is in the array 
        If IndexWas < 0 Then
            ReDim Zooms(0 To 11)
            ' The rebuilt list holds the eleven fixed values plus only the current custom one, so
            ' an earlier custom zoom drops out.
            Zooms = {50, 70, 90, 100, 110, 120, 135, 150, 180, 250, 400, Zume}
            Array.Sort(Zooms) : IndexWas = Array.IndexOf(Zooms, Zume)
        End If

        Combo_Zoom.Items.Clear()
        ' Items go in largest first. With the eleven fixed values and Zume = 100 (array index 3),
        ' SelectedIndex becomes 10 - 3 = 7, which is the eighth item counted from 400.
        For n As Integer = UBound(Zooms) To 0 Step -1
            If Zooms(n) < 100 Then
                ' Values under 100 get two leading spaces and three-digit values none, so the
                ' numbers line up in the list.
                Combo_Zoom.Items.Add(CStr(Zooms(n)).PadLeft(4))
            Else
                Combo_Zoom.Items.Add(CStr(Zooms(n)).PadLeft(3))
            End If
        Next
        Combo_Zoom.SelectedIndex = UBound(Zooms) - IndexWas

    End Sub

    Private Sub Combo_Zoom_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Combo_Zoom.TextChanged

        ' Changes the zoom of the Preview sheet

        Dim ZoomMe As Integer = Val(Combo_Zoom.Text)
        ' Returns during setup and list rebuilds, and for text outside 50–400; Val makes
        ' non-numeric text 0, which is rejected.
        If NotNow Or ZoomMe < 50 Or ZoomMe > 400 Then Exit Sub
        If Array.IndexOf(Zooms, ZoomMe) < 0 Then
            Zume = ZoomMe
            NotNow = True
            ' Encodes Zume as two letters, low digit first: 135 gives Chr(69) and Chr(69), "EE";
            ' 130 gives "@E", because 130 Mod 26 is 0.
            Dim z1 As String = Chr(Zume Mod 26 + 64)
            Dim z2 As String = Chr(Int(Zume / 26) + 64)
            GetxFlags() : Mid(Flags, 56, 2) = z1 + z2
            ' BuildCombo's SelectedIndex change raises this handler again, and NotNow stops that
            ' nested call.
            PutxFlags() : BuildCombo(sender, e) : NotNow = False
        End If

        Me.PrintPrevCtrl.Zoom = ZoomMe / 100

        ' RESIZE THE PREVIEW WINDOW

        If Pset.Landscape Then
            ' Window size is paper size * 0.96 * zoom plus margins, capped at 95% of the screen.
            ' An A4 portrait sheet of 827 x 1169 at 100% gives width 814 and height 1222, and on a
            ' 1080-high screen the height is capped to 1026.
            FormWidth = Pset.PaperSize.Height * 0.96 * (ZoomMe / 100) + 20
            If FormWidth > LCD.Width * 0.95 Then FormWidth = LCD.Width * 0.95
            FormHeight = Pset.PaperSize.Width * 0.96 * (ZoomMe / 100) + 90
            If FormHeight > LCD.Height * 0.95 Then FormHeight = LCD.Height * 0.95
        Else

            FormWidth = Pset.PaperSize.Width * 0.96 * (ZoomMe / 100) + 20
            If FormWidth > LCD.Width * 0.95 Then FormWidth = LCD.Width * 0.95
            FormHeight = Pset.PaperSize.Height * 0.96 * (ZoomMe / 100) + 100
            If FormHeight > LCD.Height * 0.95 Then FormHeight = LCD.Height * 0.95
        End If

        ' The form is set 20 wider than FormWidth, and every change here raises SizeChanged.
        Me.Height = FormHeight : Me.Width = FormWidth + 20 : Pan_Top.Width = Me.Width + 10
        Me.PrintPrevCtrl.Height = Me.Height - 60

        ' IF THE NEW PREVIEW WINDOW IS TOO BIG TO FIT AT THE PRESENT LOCATION THEN MOVE IT LEFT AND/OR UP

        If PrevLocX + Me.Width > LCD.Width Then PrevLocX = LCD.Width - (Me.Width * 1.025)
        If PrevLocX < LCD.Width * 0.025 Then PrevLocX = LCD.Width * 0.025
        If PrevLocY + Me.Height > LCD.Height Then PrevLocY = LCD.Height - (Me.Height * 1.025)
        If PrevLocY < LCD.Height * 0.025 Then PrevLocY = LCD.Height * 0.025

        Me.Location = New System.Drawing.Point(PrevLocX, PrevLocY)
        ' While NorNow is set, SizeChanged returns before it updates SizeRevised.
        HelpPanel.Visible = False : NorNow = True

    End Sub
    ''' <summary>
    ''' Mono's preview draws each page on an image of its paper's portrait size whatever the
    ''' orientation: while previewed, a landscape page is given its paper turned.
    ''' </summary>
    Private Sub PreviewPageTurned(ByVal sender As Object, ByVal e As Printing.QueryPageSettingsEventArgs)
        ' Type.GetType returns Nothing on .NET Framework, so outside Mono the page settings pass
        ' through unchanged.
        If Type.GetType("Mono.Runtime") Is Nothing Or Not e.PageSettings.Landscape Then Exit Sub
        With e.PageSettings.PaperSize : e.PageSettings.PaperSize = New Printing.PaperSize(.PaperName, .Height, .Width) : End With
        e.PageSettings.Landscape = False
    End Sub

    Private Sub TS_LogoControl_Click(ByVal sender As Object, ByVal e As EventArgs) _
    Handles TS_LogoControl.Click

        Frm_LogoControl.ShowDialog()

    End Sub

    Private Sub Frm_PreviewHolder_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged

        ' Remember tha last location of the Preview Sheet to open it there again.

        PrevLocX = Me.Location.X
        ' These coordinates are where the zoom handler places the window after its next resize.
        PrevLocY = Me.Location.Y
        HelpPanel.Visible = False
    End Sub

    Private Sub Frm_PreviewHolder_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged

        ' ADJUST THE HEIGHT OF PRINTPREVCTRL TO FIT THE PREVIEW SHEET

        If NotNow Then Exit Sub

        Me.PrintPrevCtrl.Height = Me.Height - 60 : HelpPanel.Visible = False

        ' A window larger than the screen in both directions is taken as full screen, and the zoom
        ' in use before it is kept.
        If Me.Height > LCD.Height And Me.Width > LCD.Width Then

            DblClickFSscrn = True
            ZoomBefFSscrn = Combo_Zoom.Text


            Dim PageW As Integer
            If Pset.Landscape = False Then PageW = Pset.PaperSize.Width Else PageW = Pset.PaperSize.Height
            ' Picks the zoom at which the page width fills the screen: an 827-wide page on a
            ' 1920-wide screen gives Int(100*1882/793.92) = 237.
            Combo_Zoom.Text = (Int(100 * (LCD.Width - 38) / (PageW * 0.96)))

        ElseIf DblClickFSscrn Then

            Dim Zin As String = ""
            ' Setting one less than the saved zoom and then the saved zoom makes TextChanged run
            ' even when the final text equals the current text.
            DblClickFSscrn = False : Zin = Val(ZoomBefFSscrn) - 1
            If Val(Zin) < 100 Then Zin = "  " & Zin
            Combo_Zoom.Text = Zin
            Zin = ZoomBefFSscrn
            If ZoomBefFSscrn < 100 Then Zin = "  " & Zin
            Combo_Zoom.Text = Zin


        Else

            Pan_Top.Width = Me.Width
            If NorNow Then Exit Sub

            ' SizeRevised is True when the user's size differs from the one the zoom handler
            ' computed.
            If (Me.Width <> FormWidth) Or (Me.Height <> FormHeight) Then
                SizeRevised = True
            Else
                SizeRevised = False
            End If

        End If

    End Sub


    Private Sub Btn_UpDown_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
       Btn_UpOne.Click, Btn_UpToFirst.Click, Btn_DownOne.Click, Btn_DownToLast.Click

        ' Select the required Preview or Final Printout page 

        Select Case sender.Name

            ' The case is chosen by the name of the clicked button, read late-bound from sender.
            Case "Btn_DownOne"
                ' With PageCount 3 and CurrentPage 2, DownOne does nothing, because 3 < 3 is
                ' false.
                If (CurrentPage + 1) < PageCount Then CurrentPage += 1

            Case "Btn_DownToLast"
                CurrentPage = PageCount - 1

            Case "Btn_UpOne"
                If CurrentPage > 0 Then CurrentPage -= 1

            Case "Btn_UpToFirst"
                CurrentPage = 0

        End Select

        PrintPrevCtrl.StartPage = CurrentPage
        ' The label reads "Page N of M", and Output_PrintControl_Click reads the page number back
        ' from position 6 of this text.
        Lab_MaxPages.Text = "Page " & CurrentPage + 1 & " of " & PageCount
        HelpPanel.Visible = False

    End Sub

    Public Sub StartTimer()

        ' The tick runs AllDone about 250 ms later.
        Timer_AfterPrint.Interval = 250
        Timer_AfterPrint.Enabled = True

    End Sub

    Private Sub AllDone(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer_AfterPrint.Tick

        ' The timer is disabled first, so AllDone runs only once for each StartTimer call.
        Timer_AfterPrint.Enabled = False
        Lab_MaxPages.Text = "Page " & CurrentPage + 1 & " of " & PageCount
        Lab_MaxPages.Focus() : Me.TopMost = False : Me.Focus()

    End Sub

    Private Sub Btn_Pbx_Help_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pbx_Help.Click, _
        TS_Help.Click

        ' Toggles the panel. The help page for this form's name is loaded in either case.
        If HelpPanel.Visible = False Then
            HelpPanel.BringToFront()
            HelpPanel.Visible = True
        Else
            HelpPanel.Visible = False
        End If

        ' Load the help panel of the current form

        ShowHelpPage(Me.Name.ToString)

    End Sub

    Private Sub HelpPanel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles HelpPanel.Click, _
            Label3.Click, Label6.Click, Label4.Click, Label7.Click, Label8.Click, PrintPrevCtrl.Click

        ' Click anywhere over the Help panel to close it and reveal the page underneath.

        HelpPanel.Visible = False

    End Sub

    ''' <summary>
    ''' A double-click on the preview moves focus to the zoom box.
    ''' </summary>
    Private Sub PrintPrevCtrl_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrintPrevCtrl.DoubleClick

        Combo_Zoom.Focus()
        HelpPanel.Visible = False

    End Sub

    Private Sub TS_PageSize_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TS_PageSize.Click

        Frm_MainForm.PageSetUpForPrinting(e, New System.EventArgs)

    End Sub

    Private Sub TS_UserOptions_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
     TS_UserOptions.Click

        Frm_UserSettings.ShowDialog()
        SetTheHeaderStripColours(Me)

    End Sub

    Private Sub TS_Logs_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TS_Logs.Click

        Frm_MainForm.menu_results_processlogs_Click(e, New System.EventArgs)

    End Sub

    Private Sub TS_Exit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TS_Exit.Click

        Me.Close()

    End Sub

    Private Sub Output_DefaultPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        PrintCurrentPageNo = 1
        PreviewToPrint = "Default"

        PilotNumber = PSelected(CurrentPage + 1)
        If PilotNumber = 0 Then Exit Sub

        Me.Close()

    End Sub
    Private Sub Output_PrintControl_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
         TS_PrintControl.Click, Btn_Print.Click

        ' Opens the Windows Printer Control Dialog so the user can select one printer

        PrintCurrentPageNo = Val(Mid(Lab_MaxPages.Text, 6, 2))

        ' OK is read after this call to decide between a dialog print and cancelling.
        PrintDialogShow(SkipDialog, PrintDocument1, PrintDialog1)
        If OK Then

            PreviewToPrint = "PrintDialog"
            ' PrintDocument1 takes the printer chosen in the dialog through Pset.
            PrintDocument1.PrinterSettings = Pset.PrinterSettings

        Else
            PreviewToPrint = ""
            ' On cancel, the caller gets an empty PreviewToPrint, and Pset goes back to the
            ' default printer.
            Pset.PrinterSettings.PrinterName = GetDefaultPrinter()

        End If

        Me.Close()

    End Sub
    Private Sub Frm_PreviewHolder_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) _
     Handles Me.FormClosing

        ' Save the screen zoom setting into the ctx file, just b/c it's easy to do e.g. here.
        If Trim(Combo_Zoom.Text) = "" Or Val(Combo_Zoom.Text) < 50 Or Val(Combo_Zoom.Text) > 400 Then Combo_Zoom.Text = " 100"
        ' Uses the same two-letter encoding that Load decodes, so the zoom persists between
        ' sessions: " 100" gives Chr(74) and Chr(67), "JC".
        Dim z1 As String = Chr(Val(Combo_Zoom.Text) Mod 26 + 64)
        Dim z2 As String = Chr(Int(Val(Combo_Zoom.Text) / 26) + 64)
        ' Flags is refreshed before the edit so that only characters 56–57 change; it is then
        ' stored, and the ctx file is written.
        GetxFlags() : Mid(Flags, 56, 2) = z1 + z2 : PutxFlags() : SaveCtxFile()
        ' Mono's preview leaves its own controller on the document, so a print after it would draw
        ' into the preview: the document gets back the controller a job prints with.
        PrintPrevCtrl.Document.PrintController = PagePrintController()
        ' Pairs with the AddHandler in Load.
        RemoveHandler PrintPrevCtrl.Document.QueryPageSettings, AddressOf PreviewPageTurned

    End Sub

End Class
