Imports System.Drawing.Printing
Imports System.IO

Partial Module Module_Functions

    ''' <summary>
    ''' Turns a stored mark code into display text. Because tx is ByRef, the caller's variable is
    ''' overwritten too. Letter codes pass through unchanged, while "" and "Bk" become blank. Any
    ''' other code must be numeric, or CDbl raises an error to the caller.
    ''' </summary>
    Public Function FileMarkGet(ByRef tx As String) As String
        Select Case tx
            Case "", "Bk" : tx = ""
            Case "AV" : tx = "AV"
            Case "CA" : tx = "CA"
            Case "HZ" : tx = "HZ"
            Case "CHZ" : tx = "CHZ"
            Case "SZ" : tx = "SZ"
            Case "PZ" : tx = "PZ"
            ' "Tn" stands for the top mark and is shown as 10, written with the DC separator.
            Case "Tn" : tx = "10" & DC & "0"
            Case "0" & DC & "0", "00" : tx = "0" & DC & "0"
            ' Numeric codes are stored as tenths: "75" gives 7.5, which is then formatted with
            ' Df1.
            Case Else : tx = Format(CDbl(tx) / 10, Df1)
        End Select
        Return (tx)
    End Function

    ''' <summary>
    ''' Reverses FileMarkGet for saving, again overwriting the caller's tx. Numbers are multiplied
    ''' by 10 and written as at least two digits.
    ''' </summary>
    Public Function FileMarkSave(ByRef tx As String) As String

        Select Case tx
            Case "AV" : tx = "AV"
            Case "CA" : tx = "CA"
            Case "HZ" : tx = "HZ"
            ' "CHZ" is stored as "HZ", so reading it back gives "HZ", not "CHZ".
            Case "CHZ" : tx = "HZ"
            Case "SZ" : tx = "SZ"
            Case "PZ" : tx = "PZ"
            Case "10" & DC & "0" : tx = "Tn"
            Case "Bk" : tx = "Bk"
            ' A blank mark is written as two spaces, which keeps the stored field two characters
            ' wide.
            Case "" : tx = "  "
            ' For example, "7.5" becomes 75 and "0.5" becomes "05". CDbl fails on text that is not
            ' numeric.
            Case Else : tx = Format(10 * CDbl(tx), "00")
        End Select
        Return (tx)

    End Function

    ''' <summary>
    ''' The result is 1.0 unless the pilot has a perfadj value and the sequence's scoreadj is
    ''' exactly "Y". With no As clause, the function returns Object.
    ''' </summary>
    Public Function GetPilotScoreFactor(ByVal pilotnumber As Integer, ByVal seqnumber As Integer)
        Dim adj As Double = 1.0
        ' The keys are zero-padded, so pilot 7 and sequence 3 read "pilot007_perfadj" and
        ' "seq03_scoreadj".
        Dim xx As String = GetX("pilot" & pilotnumber.ToString.PadLeft(3, "0") & "_perfadj")
        Dim yy As String = GetX("seq" & seqnumber.ToString.PadLeft(2, "0") & "_scoreadj")
        Try
            If xx > "" Then
                If yy = "Y" Then
                    ' The string is converted to Double implicitly. If the conversion fails, the
                    ' Catch leaves adj at 1.0.
                    adj = xx ' double
                End If
            End If
        Catch ex As Exception
            ' do nothing;
        End Try
        Return adj
    End Function

    ''' <summary>
    ''' Returns fixed-point text in the current culture, for example ("3.14159", 2) gives "3.14".
    ''' Non-numeric input, or a place count other than 0–6 or 12, gives "".
    ''' </summary>
    Public Function RoundNmbr(ByVal Nmbr0 As String, ByVal Dpls As Integer) As String
        ' General purpose decimals rounding function
        Dim Nmbr9 As String = ""
        If IsNumeric(Nmbr0) Then
            Select Case Dpls
                Case 0 : Nmbr9 = CDbl(Nmbr0).ToString("F0")
                Case 1 : Nmbr9 = CDbl(Nmbr0).ToString("F1")
                Case 2 : Nmbr9 = CDbl(Nmbr0).ToString("F2")
                Case 3 : Nmbr9 = CDbl(Nmbr0).ToString("F3")
                Case 4 : Nmbr9 = CDbl(Nmbr0).ToString("F4")
                Case 5 : Nmbr9 = CDbl(Nmbr0).ToString("F5")
                Case 6 : Nmbr9 = CDbl(Nmbr0).ToString("F6")
                Case 12 : Nmbr9 = CDbl(Nmbr0).ToString("F12")
            End Select
        End If
        Return (Nmbr9)
    End Function

    ''' <summary>
    ''' Str is ByRef, so the caller's string is changed as well. Dp must be between 0 and 6, because
    ''' the format below is built by cutting down six zeros.
    ''' </summary>
    Function Format_ComDec(ByRef Str As String, ByVal Dp As Integer)
        ' Function to format a string, no leading zeros, commma as decimal point
        If Not IsNumeric(Str) Then Return Str
        Dim Pnt As Integer
        ' Whole numbers get a DC and a zero added, so both branches below always find a decimal
        ' part.
        If Str.Contains(DC) = False Then Str &= DC & "0"
        If Str.Contains(".") Then
            ' Removing 6 - Dp characters leaves Dp zeros: Dp = 2 gives "0.00". In this branch the
            ' value is rounded through Val.
            Dim Form2 As String = "0." & "000000".Remove(0, 6 - Dp)
            Str = Format(Val(Str), Form2)
        Else
            Try
                Pnt = InStrRev(Str, DC)
                ' This branch truncates rather than rounds: "3,456" with Dp 2 gives "3" + "," +
                ' "45". If there are fewer than Dp digits after the separator, Substring fails and
                ' Str is returned as it came in.
                Str = Str.Substring(0, Pnt - 1) & DC & Str.Substring(Pnt, Len(Str) - Pnt).Substring(0, Dp)
            Catch ex As Exception
                ' do nothing
            End Try
        End If
        Return Trim(Str)
    End Function

    Public Function NumCDbl_Df1(ByVal txt As String) As String
        If IsNumeric(txt) Then txt = Format(CDbl(txt), Df1)
        Return txt
    End Function

    ''' <summary>
    ''' Numeric text is round-tripped through Double, so "007" becomes "7". Anything non-numeric
    ''' becomes "0".
    ''' </summary>
    Public Function NumCDbl(ByVal txt As String) As String
        Select Case IsNumeric(txt)
            Case True : txt = CDbl(txt)
            Case Else : txt = "0"
        End Select
        Return txt
    End Function

    ''' <summary>
    ''' Replaces the Df2 pattern with Df1 in the caller's variable and returns it.
    ''' </summary>
    Function DF2_to_D0(ByRef tx As String)
        If tx = Df2 Then tx = Df1
        Return tx
    End Function

    Function DF23_to_Blank(ByRef tx As String)
        If tx = Df2 Or tx = Df3 Then tx = ""
        Return tx
    End Function

    ''' <summary>
    ''' Trims the text and returns "0" when it is blank. Str1 itself is not changed.
    ''' </summary>
    Function Cval(ByRef Str1 As String)
        Dim Str2 = Trim(Str1)
        If Str2 > "" Then Return Str2 Else Return "0"
    End Function

    ''' <summary>
    ''' Fills HldPdat from index 0 and sets cnt to the number of entries. The caller must size
    ''' HldPdat for every match. Each entry reads "Sequence n - " followed by the pilot's name.
    ''' </summary>
    Function GetHeldScoreSheetData(ByRef HldPdat() As String, ByRef cnt As Integer)

        cnt = 0
        Dim reln As String
        Dim sn As Integer ' sequence number
        Dim pn As Integer ' pilot number
        Dim j = 1
        Dim k As Integer ' pointter
        Do
            ' InStr returns 0 when no more tags remain, which ends the loop. Otherwise the next
            ' search starts 18 characters past this match.
            k = InStr(j, DraratiaCtx, "<scoreappr")
            j = k + 18
            reln = Mid(DraratiaCtx, k + 18, 1)
            ' Within each tag, the character at k+18 is a flag, and only entries flagged "N" are
            ' collected. The k > 0 test stops the last, failed search from being read as a tag.
            If k > 0 And Mid(DraratiaCtx, k + 18, 1) = "N" Then
                ' The two characters at k+10 give the sequence number, and the three at k+14 give
                ' the pilot number.
                sn = Val(Mid(DraratiaCtx, k + 10, 2))
                pn = Val(Mid(DraratiaCtx, k + 14, 3))

                ' Only pilots whose "_active" setting is "A" are listed.
                If GetX("pilot" & pn.ToString.PadLeft(3, "0") & "_active") = "A" Then
                    HldPdat(cnt) = "Sequence " & sn & " - "
                    HldPdat(cnt) += GetxSomeName("pilot", pn)
                    cnt += 1
                End If
            End If
        Loop Until k = 0
        Return Nothing
    End Function

    ''' <summary>
    ''' Sets portrait in three places: Pset, its printer defaults and the document. It then
    ''' recomputes the margins and the printable area that layout code reads from the globals.
    ''' </summary>
    Public Function SetPortrait(ByRef ThisDoc As PrintDocument)
        Pset.Landscape = False
        Pset.PrinterSettings.DefaultPageSettings.Landscape = False
        ThisDoc.DefaultPageSettings.Landscape = False
        PmrgT = Pset.Margins.Top / 2.54 ' Convert from cms to 0.01".
        PmrgR = Pset.Margins.Right / 2.54
        PmrgL = Pset.Margins.Left / 2.54
        PmrgB = Pset.Margins.Bottom / 2.54
        Pwidth = Pset.PaperSize.Width
        Pheight = Pset.PaperSize.Height
        ' The printable width is the paper width minus both scaled margins. For example, 827 -
        ' 39.37 - 39.37 is about 748.3.
        PrintMaxWidth = Pwidth - PmrgL - PmrgR
        PrintMaxHeight = Pheight - PmrgT - PmrgB
        Return (Nothing)
    End Function

    ''' <summary>
    ''' In landscape, width and height swap. Each margin is taken from the edge that turns into that
    ''' side: top from right, right from bottom, left from top and bottom from left.
    ''' </summary>
    Public Function SetLandscape(ByRef ThisDoc As PrintDocument)
        Pset.Landscape = True
        Pset.PrinterSettings.DefaultPageSettings.Landscape = True
        ThisDoc.DefaultPageSettings.Landscape = True
        PmrgT = Pset.Margins.Right / 2.54
        PmrgR = Pset.Margins.Bottom / 2.54
        PmrgL = Pset.Margins.Top / 2.54
        PmrgB = Pset.Margins.Left / 2.54
        Pwidth = Pset.PaperSize.Height
        Pheight = Pset.PaperSize.Width
        PrintMaxWidth = Pwidth - PmrgL - PmrgR
        PrintMaxHeight = Pheight - PmrgT - PmrgB
        Return (Nothing)
    End Function

    ''' <summary>
    ''' Resets the shared page range and copy globals. 999 is the upper bound that stands for "all
    ''' pages" in this module.
    ''' </summary>
    Public Function SetPreviewPages()
        SkipDialog = True
        PrintFirstPage = 1
        PrintLastPage = 999
        PrintCopy = 1
        PrintCopies = 1
        Return (Nothing)
    End Function

    ''' <summary>
    ''' The controller a job prints with. Under Mono, a printer page's text is placed in points
    ''' whatever the page unit, where lines and boxes follow it (1/100 inch): each page is drawn in
    ''' points under a world scale of 0.72, which text follows too, so it prints as previewed.
    ''' </summary>
    Public Function PagePrintController() As PrintController
        ' The Mono.Runtime type exists only under Mono, so everywhere else the ordinary default
        ' controller of a new PrintDocument is returned.
        If Type.GetType("Mono.Runtime") Is Nothing Then Return New PrintDocument().PrintController
        Return New PointsPrintController
    End Function

    ''' <summary>
    ''' 1/100 inch is 0.72 point, so under the 0.72 scale a 100-unit line (one inch) is drawn as 72
    ''' points, which is also one inch.
    ''' </summary>
    Private Class PointsPrintController
        Inherits StandardPrintController
        Public Overrides Function OnStartPage(document As PrintDocument, e As PrintPageEventArgs) As Graphics
            OnStartPage = MyBase.OnStartPage(document, e)
            OnStartPage.PageUnit = GraphicsUnit.Point : OnStartPage.Transform = New Drawing2D.Matrix(0.72, 0, 0, 0.72, 0, 0)
        End Function
    End Class

    ''' <summary>
    ''' Prints without a dialog when Pstyle is "Y". Otherwise it shows PrintDialog1 and prints only
    ''' if the user presses OK. In both cases it sets the page range and copy globals first, and it
    ''' always returns True.
    ''' </summary>
    Public Function PrintTheJob(ByRef SkipDialog As Boolean, ByRef PrintDocument1 As PrintDocument, ByRef PrintDialog1 As PrintDialog, ByRef Pstyle As String, ByVal PrintCurrentPage As Boolean) As Boolean
        SkipDialog = True
        PrintDocument1.PrintController = PagePrintController()
        If Pset.Landscape = True Then ' set the orientation
            Pset.PrinterSettings.DefaultPageSettings.Landscape = True
            PrintDocument1.PrinterSettings.DefaultPageSettings.Landscape = True
        Else
            Pset.PrinterSettings.DefaultPageSettings.Landscape = False
            PrintDocument1.PrinterSettings.DefaultPageSettings.Landscape = False
        End If
        ' PrinterSettings is a class, so after this line the document and Pset share one settings
        ' object. The Copies settings below therefore change both.
        PrintDocument1.PrinterSettings = Pset.PrinterSettings

        Pset.PrinterSettings.Copies = 1 ' default to single copy
        PrintDocument1.PrinterSettings.Copies = 1
        PrintDocument1.DocumentName = RepNameDef

        Try

            Select Case Pstyle ' Pdialog (prompt if allowed for printr settings, page range, no of coppies
                Case "Y"
                    PrintFirstPage = 1 : PrintLastPage = 999
                    PrintDocument1.Print() : Exit Try
            End Select

            PrintDocument1.PrinterSettings.Copies = 1 ' default to single copy
            PrintDocument1.PrinterSettings.PrintRange = PrintRange.AllPages ' default to all pages
            With PrintDialog1
                .ShowNetwork = True ' allow network printer selection
                .AllowSomePages = True
                .AllowSelection = False
                .AllowPrintToFile = False
                .PrinterSettings = PrintDocument1.PrinterSettings

                If PrintCurrentPage Then
                    .AllowCurrentPage = True
                Else
                    .AllowCurrentPage = False
                End If

                ' On Cancel nothing is printed, and the globals keep their earlier values.
                If .ShowDialog = DialogResult.OK Then
                    PrintDocument1.PrinterSettings = PrintDialog1.PrinterSettings
                    ' "Current page" uses PrintCurrentPageNo for both ends of the range, so only
                    ' that one page prints.
                    Select Case PrintDocument1.PrinterSettings.PrintRange
                        Case PrintRange.AllPages : PrintFirstPage = 1 : PrintLastPage = 999
                        Case PrintRange.SomePages : PrintFirstPage = PrintDocument1.PrinterSettings.FromPage : PrintLastPage = PrintDocument1.PrinterSettings.ToPage
                        Case PrintRange.CurrentPage : PrintFirstPage = PrintCurrentPageNo : PrintLastPage = PrintCurrentPageNo
                    End Select
                    PrintCopy = 1 : PrintCopies = PrintDocument1.PrinterSettings.Copies ' set up print loop
                    SkipDialog = True
                    PrintDocument1.Print()
                End If

            End With

        Catch ex As Exception ' processes the exception
            ' Any print or dialog error goes to PreviewFail and does not reach the caller.
            PreviewFail(ex)
        End Try
        Return True

    End Function

    ''' <summary>
    ''' Shows the dialog only and does not print. The caller should use the returned OK and the page
    ''' range and copy globals it sets.
    ''' </summary>
    Public Function PrintDialogShow(ByRef SkipDialog As Boolean, ByRef PrintDocument1 As PrintDocument, ByRef PrintDialog1 As PrintDialog)
        SetDefaultPrinter(PrintDocument1)
        ' SetDefaultPrinter sets OK to False when no printer name is found, and the dialog is then
        ' skipped.
        If OK = False Then Return OK
        PrintDocument1.PrinterSettings.PrintRange = PrintRange.AllPages ' default to all pages
        Frm_PilotMarkSheet.Pprint = 1
        With PrintDialog1
            ' Reset clears whatever an earlier use left in the dialog before the options are set
            ' again.
            .Reset()
            .ShowNetwork = True ' allow network printer selection
            .AllowSelection = False
            .AllowPrintToFile = False
            If PrintOptionsOK = True Then
                .AllowSomePages = True
                .AllowCurrentPage = True
            Else
                .AllowSomePages = False
                .AllowCurrentPage = False
            End If
            If .ShowDialog = DialogResult.OK Then
                PrintDocument1.PrinterSettings = PrintDialog1.PrinterSettings
                Select Case PrintDocument1.PrinterSettings.PrintRange
                    Case PrintRange.AllPages : PrintFirstPage = 1 : PrintLastPage = 999
                    Case PrintRange.SomePages : PrintFirstPage = PrintDocument1.PrinterSettings.FromPage : PrintLastPage = PrintDocument1.PrinterSettings.ToPage
                    Case PrintRange.CurrentPage : PrintFirstPage = PrintCurrentPageNo : PrintLastPage = PrintCurrentPageNo
                End Select
                ' The chosen printer is copied into Pset as well, so later jobs built from Pset
                ' use the same printer.
                PrintDocument1.PrinterSettings.PrinterName = .PrinterSettings.PrinterName
                Pset.PrinterSettings.PrinterName = .PrinterSettings.PrinterName
                PrintCopies = .PrinterSettings.Copies : PrintCopy = 1
                SkipDialog = True
                OK = True
            Else : OK = False
            End If

        End With
        Return OK
    End Function

    ''' <summary>
    ''' A new PrinterSettings holds the system default printer's name. That name is left in
    ''' DefaultPrinter and returned, so a caller that sets it names the default printer.
    ''' </summary>
    Public Function GetDefaultPrinter() As String
        Dim PrintDoc As New PrinterSettings
        DefaultPrinter = PrintDoc.PrinterName
        PrintDoc.Copies = 1
        Return DefaultPrinter
    End Function

    ''' <summary>
    ''' Returns the same PrintDocument it was given. OK reports whether a default printer name was
    ''' found, and the message is shown only when it was not.
    ''' </summary>
    Public Function SetDefaultPrinter(ByRef PrintDoc As PrintDocument)
        OK = True
        Pset.PrinterSettings.PrinterName = GetDefaultPrinter() ' default printer
        ' In VB a string compared with Nothing is compared with "", so this test is true for any
        ' non-empty name.
        If DefaultPrinter > Nothing Then
            PrintDoc.PrinterSettings.PrinterName = DefaultPrinter
        Else
            Msg_Text = "Are any printers are installed ... ?¦"
            Msg_Text &= "¦Please check that you have at least one printer installed and try again"
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "I"
            Msg_Type = "I"
            ShowMessage(Nothing)
            OK = False
        End If
        Return PrintDoc
    End Function

    ''' <summary>
    ''' Appends to the text held in Log12(1). False means the append itself failed, for example if
    ''' Log12 is not allocated.
    ''' </summary>
    Public Function AddLogLine(ByVal LogText As String) As Boolean
        ' adds the new line, but does not save to file
        Try
            Log12(1) &= LogText & vbNewLine
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Type is the base name of a .wav file in DirAppc, with any "!" removed, so "beep!" plays
    ''' beep.wav.
    ''' </summary>
    Public Function DoSound(ByVal Type As String) As Boolean
        ' now passes a sound file name
        Dim SoundFile As String = Type.Replace("!", "")
        Try
            ' Play runs in the background and returns before the sound ends. A missing file is
            ' skipped (under Mono its background load would end the program), and OK is returned
            ' unchanged.
            If IO.File.Exists(DirAppc & "/" & SoundFile & ".wav") Then My.Computer.Audio.Play(DirAppc & "/" & SoundFile & ".wav")
        Catch ex As Exception
            ' Do nohing;
        End Try
        Return OK
    End Function

    ''' <summary>
    ''' Overwrites the caller's tx with a 12-digit stamp, laid out as month, day, two-digit year,
    ''' then hour, minute, second.
    ''' </summary>
    Public Function GetDateTime(ByRef tx As String) As String
        tx = Left(DateString, 2) & Mid(DateString, 4, 2) & Right(DateString, 2) ' MM-dd-yyyy => MMddyy
        tx &= Left(TimeString, 2) & Mid(TimeString, 4, 2) & Right(TimeString, 2) ' hh:mm:ss => hhmmss
        Return (tx)
    End Function

    ''' <summary>
    ''' Capitalises only the first character and lowercases the rest, so "hELLO wORLD" becomes
    ''' "Hello world". Blank text is returned unchanged, and the caller's variable is updated.
    ''' </summary>
    Function TitleCase(ByRef tx As String)

        If Trim(tx) > "" Then
            Dim lng As Integer = Len(tx)
            tx = LCase(tx)
            tx = UCase(Mid(tx, 1, 1)) & LCase(Right(tx, lng - 1))
        End If
        Return (tx)
    End Function

    Function FileTheColour1(ByVal c1 As Integer, ByVal c2 As Integer, ByVal c3 As Integer) As Boolean
        ' Each channel is zero-padded to three digits, so (255, 0, 10) is stored as "255000010".
        Dim cfile As String = c1.ToString.PadLeft(3, "0") & c2.ToString.PadLeft(3, "0") & c3.ToString.PadLeft(3, "0")
        PutX("admin_printbgcolour", cfile) ' background colour
        SaveCtxFile()
        ' The colour is saved and the context file written before the on-screen strip changes.
        ' FromArgb needs each value to be between 0 and 255.
        BGstrip.Color = Color.FromArgb(c1, c2, c3)
        Return (Nothing)
    End Function

    ''' <summary>
    ''' The file holds two 9-character colours, text first and then background, and each button
    ''' replaces one half. It returns False, since no value is assigned.
    ''' </summary>
    Function FileStripColours(ByVal Btn As String, ByVal c1 As Integer, ByVal c2 As Integer, ByVal c3 As Integer) As Boolean
        ' only saves to file - does not change current screen;
        Dim FirstLine As String = "255255210011090138"
        Dim CurLine As String
        Dim NewLine As String
        Try
            ' Creates the file with the default line on first use, so the reads and Left/Right
            ' below always have text to work on.
            If Not File.Exists(DirSupp & "/acrodata.txt") Then File.WriteAllText(DirSupp & "/acrodata.txt", FirstLine)
        Catch ex As Exception
            Msg_Text = "A vital file is missing ..."
            Msg_Text &= "¦The file '" & DirSupp & "/acrodata.txt' is missing or corrupt."
            Msg_Text &= "¦Please re-start DRARATIA, or re-install DRARATIA and try again."
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "C"
            ShowMessage(Nothing)
            OK = False
            Exit Function
        End Try

        NewLine = ""
        CurLine = File.ReadAllText(DirSupp & "/acrodata.txt")

        Select Case Btn
            Case "Default" : NewLine = FirstLine
            ' PadLeft(3) pads with spaces, not zeros, so 10 is written as " 10". The background
            ' half is kept from the current line.
            Case "Other text colour" : NewLine = c1.ToString.PadLeft(3) & c2.ToString.PadLeft(3) & c3.ToString.PadLeft(3) & Right(CurLine, 9)
            Case "Other background" : NewLine = Left(CurLine, 9) & c1.ToString.PadLeft(3) & c2.ToString.PadLeft(3) & c3.ToString.PadLeft(3)
        End Select

        Try
            File.WriteAllText(DirSupp & "/acrodata.txt", NewLine)
        Catch ex As Exception
            Msg_Text = "Oops ..."
            Msg_Text &= "¦Problem storing the new header strip colour data!"
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "C"
            ShowMessage(Nothing)
            Exit Function
        End Try

    End Function

End Module
