Option Explicit On

Imports System.IO

Partial Public Class Frm_KPExportImport
    Inherits System.Windows.Forms.Form

    '=================================================================================

    Public Delegate Sub Imp_RefreshEventHandler(ByVal sender As Object, ByVal e As System.EventArgs)

    ''' <summary>
    ''' Appends one record to impexp_my.ctx: a "&lt;title&gt;" line, the K line, three Open K's and
    ''' ten penalties. Then closes the form.
    ''' </summary>
    Private Sub Btn_Export_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_Export.Click

        ' A title of only spaces is rejected, and the stored title is trimmed.
        If Trim(Txt_ExpName.Text) = "" Then
            Msg_Text = "Not yet ..."
            Msg_Text = "¦You must enter a suitable Title for this information"
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            ShowMessage(Me)
            Exit Sub
        End If

        If Trim(LabExpKf0110.Text) = "" Then
            Msg_Text = "Not yet ..."
            Msg_Text = "¦There aren't any K-factors to save!"
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            ShowMessage(Me)
            Exit Sub
        End If

        '-----------------------------------------------------------------------------------------
        'Fully build the output description as a single multi-lined String -----------------------
        '---------------------------------------------------------------------------------------
        Dim It, ItemVals, ItemTitl As String '--- temp variables for working out Penalties
        Dim Out As String = "<title>" + Trim(Txt_ExpName.Text) + ControlChars.CrLf
        Dim NowK As String = LabExpKf0110.Text + LabExpKf1120.Text
        Dim Fnow As String = LabExpSf0110.Text + LabExpSf1120.Text
        Dim i, j, k As Integer
        Dim i1, i2, i3, p As Integer
        Dim bit1, bit2 As String

        '---------------------------------------------------------------------------------------
        ' Part 1: the K-factors - start off the Output string -----------------------------------
        '--------------------------------------------------------------------------------------
        If Fnow = "" Then  '--------------------------------------------------------- if only K's, we store each as nn and space
            Out += "<knownkfacts>"               '--- first parse the known K's -----------
            ' Lines are joined with "//" so InStr can walk them. Only values followed by a line
            ' break are written, so text after the last break is dropped.
            NowK = NowK.Replace(ControlChars.CrLf, "//") '- include no tags except "nn" -------
            p = 1                                       '--------------------------------------- start at pos 1 in string
lKupnk:
            i1 = InStr(p, NowK, "//")                  '--------------------------------------- find "//" between each K reading
            If i1 > 1 Then                              '--------------------------------------- if found ...
                ' Each K is padded to at least three characters, so "12" and "7" become "12 7  ".
                Out += Mid(NowK, p, i1 - p).PadRight(3)     '--- add the K value
                p = i1 + 2                              '--------------------------------------- next K begins at i1 + 2 
                GoTo lKupnk                             '--------------------------------------- and repeat
            End If
            '--- else ---------------------------------------------------------------------------- else terminated the K's ... 
        Else '---------------------------------------------------------------------------------- we store each as nn and fn between the "nn"
            ' With F's present, the K's go on a second line after "<fknwnkfacts>", K and F
            ' alternating.
            Out += "<knownkfacts>" + ControlChars.CrLf + "<fknwnkfacts>"    '--- we store each as nn and fn between the "nn"
            '--------------------------------------- first parse the known K's ------------
            NowK = NowK.Replace(ControlChars.CrLf, "//") '- include no tags except "nn" -------
            '--------------------------------------- and then the known F's ----------
            NowK = NowK.Replace("-", "//")                '--- include no tags ----------------------------------
            Fnow = Fnow.Replace(ControlChars.CrLf, "//") '- include no tags except "fn" -------
            '-------------------------------------- now do K "nn" and F "nn" alternately ---- 
            p = 1                                       '--------------------------------------- start at pos 1 in string
            i2 = 1
lKupnZ:
            i1 = InStr(p, NowK, "//")                  '--------------------------------------- find "//" between each K reading
            ' The loop stops at the first empty entry as well as at the end, since i1 = p means
            ' two separators in a row.
            If i1 > p Then                              '--------------------------------------- if found ...
                Out += Mid(NowK, p, i1 - p).PadRight(3)     '--- add the K value
                p = i1 + 2                              '--------------------------------------- next K begins at i1 + 2
                j = InStr(i2, Fnow, "//")               '--- whereas the F value ends with the next "//" after i2
                ' Only the first character of each F entry is kept, so a K of "12" with an F of
                ' "3" is stored as "12 3".
                Out += Mid(Fnow, i2, 1)                     '--- add the F digit
                i2 = j + 2
                GoTo lKupnZ                             '--------------------------------------- and repeat
            End If
            '--- else ---------------------------------------------------------------------------- else terminated the K's ... 
        End If
        Out += ControlChars.CrLf

        '------------------------------------------------------------------------------------
        'Part 2: the Open K's
        '------------------------------------------------------------------------------------
        For i = 1 To 3                                   '--- write out the three Open K's
            ' Labels are found by name. A name missing from Pan_ExpOK gives Nothing, and the .Text
            ' read then throws.
            Dim aLabel2 As Label = CType(Pan_ExpOK.Controls("LabExpOaK" + i.ToString + "YN"), Label) '--- find Open#i K yes/no
            ' "-" means switched off and anything else counts as on. Inactive Open K's still write
            ' empty title and value lines, so every record carries the same tags.
            If aLabel2.Text = "-" Then
                Out += "<oak" + i.ToString + "active>N" + ControlChars.CrLf
                Out += "<oak" + i.ToString + "title>" + ControlChars.CrLf
                Out += "<oak" + i.ToString + "value>" + ControlChars.CrLf
            Else            '--- so this is assumed to be Open K that has been turned on ----------------------------
                Out += "<oak" + i.ToString + "active>A" + ControlChars.CrLf
                aLabel2 = CType(Pan_ExpOK.Controls("LabExpOak" + i.ToString + "Title"), Label) '--- find the Open K Title (as a Label)
                Out += "<oak" + i.ToString + "title>" + aLabel2.Text + ControlChars.CrLf
                aLabel2 = CType(Pan_ExpOK.Controls("LabExpOak" + i.ToString + "Val"), Label) '--- find the Open K Value (as a Label)
                Out += "<oak" + i.ToString + "value>" + aLabel2.Text + ControlChars.CrLf
            End If
        Next

        '------------------------------------------------------------------------------------
        'Part 3: the Penalties
        '------------------------------------------------------------------------------------
        k = 1                                  '---------------------------------------------- evaluate the penalty titles
        i2 = 1                                  '---------------------------------------------- evaluate the (non 9/10) penalty values
        i = 1                                  '---------------------------------------------- penalty number
        p = 1
        bit1 = LabExpPenYN.Text.Replace(ControlChars.CrLf, "//")               '- include no tags except "Yes" / others to sep lines
        bit2 = LabExpPenVals.Text.Replace(ControlChars.CrLf, "//")             '- include no tags
        It = LabExpPenTitles.Text.Replace(ControlChars.CrLf, "//") '- include no tags
Pens1:
        ' LabExpPenYN and LabExpPenTitles must each hold ten entries ending in a line break. If
        ' one is missing, InStr returns 0, Mid gets a negative length and throws.
        i1 = (InStr(p, bit1, "//"))             '--------------- find the right end point
        ItemVals = Trim(Mid(bit1, p, i1 - p))    '--------------- get the values from the start to the end point
        p = i1 + 2
        If ItemVals = "Yes" Then                        '--------------------------------------- if the penalty is active ...
            ' Two-digit numbers give tags pen01 to pen10.
            Out = Out + "<pen" + i.ToString.PadLeft(2, "0") + "active>A" + ControlChars.CrLf    '--- set active
        Else                                            '--------------------------------------- else not active ...
            Out = Out + "<pen" + i.ToString.PadLeft(2, "0") + "active>N" + ControlChars.CrLf    '--- set inactive 
        End If                                          '--------------------------------------- anyway, carry on with the ...
        i3 = (InStr(k, It, "//"))                 '--------------- find the right end point
        ItemVals = Trim(Mid(It, k, i3 - k))       '--------------- get the values from the start to the end point
        k = i3 + 2
        Out = Out + "<pen" + i.ToString.PadLeft(2, "0") + "title>" + ItemVals + ControlChars.CrLf
        ' Penalties 1 to 8 each take the next entry of LabExpPenVals. Penalties 9 and 10 use the
        ' min, max and rate fields and consume no entry.
        Select Case i
            Case 0 To 8                                '--- for the alphanumeric penalties  ---------------------------------
                j = (InStr(i2, bit2, "//"))         '--------------- find the right end point
                ItemVals = Trim(Mid(bit2, i2, j - i2))    '--------------- get the values from the start to the end point
                i2 = j + 2
                Out = Out + "<pen" + i.ToString.PadLeft(2, "0") + "value>" + ItemVals + ControlChars.CrLf
            Case 9

                Out = Out + "<pen09maxval>" + ExpP09max + ControlChars.CrLf
                Out = Out + "<pen09minval>" + ExpP09min + ControlChars.CrLf
                Out = Out + "<pen09rate>" + ExpP09rate + ControlChars.CrLf

            Case 10

                Out = Out + "<pen10maxval>" + ExpP10max + ControlChars.CrLf
                Out = Out + "<pen10minval>" + ExpP10min + ControlChars.CrLf
                Out = Out + "<pen10rate>" + ExpP10rate + ControlChars.CrLf

        End Select
        i += 1
        ' Exactly ten penalties are written, so "<pen10rate>" is the last line of every record.
        If i <= 10 Then GoTo Pens1
        '------------------------------------------------------------------------------------
        'Now, read previous data (if any) and write out to the "impexp_my.ctx" file .... ---
        '------------------------------------------------------------------------------------
        If System.IO.File.Exists(DirSupp + "/impexp_my.ctx") Then
            '--- there already exists this file, so read it and then delete -------------------
            NowK = File.ReadAllText(DirSupp + "/impexp_my.ctx")  '--- this is the content of the existing file - now ...  
            My.Computer.FileSystem.DeleteFile(DirSupp + "/impexp_my.ctx")
        Else
            NowK = ""               '--- first export record !
        End If
        ' The whole file is rewritten with the new record after all earlier ones, separated by a
        ' line break. The first record therefore starts after one.
        File.WriteAllText(DirSupp + "/impexp_my.ctx", NowK + ControlChars.CrLf + Out)
        DoSound("ting")
        Lab_Stored.Visible = True
        ' DoEvents lets the "stored" label paint before Sleep blocks the UI thread for one second.
        Application.DoEvents()
        System.Threading.Thread.Sleep(1000)
        Lab_Stored.Visible = False
        Txt_ExpName.Text = ""

        ' Closing raises Form_Closing, which saves the ctx file.
        Close()


    End Sub

    ''' <summary>
    ''' Each radio button in the group raises this, so only the checked one's style is applied.
    ''' </summary>
    Private Sub ImpKstyles_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rad_ImpKandP.CheckedChanged, Rad_ImpKonly.CheckedChanged, Rad_ImpPonly.CheckedChanged

        If Rad_ImpKandP.Checked Then Show_ImpKP()

        If Rad_ImpKonly.Checked Then Show_ImpKonly()

        If Rad_ImpPonly.Checked Then Show_ImpPonly()

    End Sub

    Private Sub Show_ImpKP()

        PanelStatus(Pan_ImpKf, True)
        PanelStatus(Pan_ImpPen, True)
        PanelStatus(Pan_ImpOK, True)
    End Sub

    Private Sub Show_ImpKonly()

        PanelStatus(Pan_ImpKf, True)
        PanelStatus(Pan_ImpPen, False)
        PanelStatus(Pan_ImpOK, False)
    End Sub

    Private Sub Show_ImpPonly()

        PanelStatus(Pan_ImpKf, False)
        PanelStatus(Pan_ImpPen, True)
        PanelStatus(Pan_ImpOK, True)
    End Sub

    ''' <summary>
    ''' Only the colour changes: Ivory for parts included, MistyRose for parts left out. The panels
    ''' stay usable and the result is always Nothing.
    ''' </summary>
    Private Function PanelStatus(ByVal ThePanel As Panel, ByVal Enbled As Boolean)

        Select Case Enbled
            Case True
                ThePanel.BackColor = Color.Ivory
            Case False
                ThePanel.BackColor = Color.MistyRose
        End Select
        Return Nothing
    End Function

    Private Sub ExpKstyles_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rad_ExpKandP.CheckedChanged, Rad_ExpKonly.CheckedChanged, Rad_ExpPonly.CheckedChanged

        If Rad_ExpKandP.Checked Then Show_ExpKP()

        If Rad_ExpKonly.Checked Then Show_ExpKonly()

        If Rad_ExpPonly.Checked Then Show_ExpPonly()

    End Sub

    Private Sub Show_ExpKP()

        PanelStatus(Pan_ExpKf, True)
        PanelStatus(Pan_ExpPen, True)
        PanelStatus(Pan_ExpOK, True)
    End Sub

    Private Sub Show_ExpKonly()

        PanelStatus(Pan_ExpKf, True)
        PanelStatus(Pan_ExpPen, False)
        PanelStatus(Pan_ExpOK, False)
    End Sub

    Private Sub Show_ExpPonly()

        PanelStatus(Pan_ExpKf, False)
        PanelStatus(Pan_ExpPen, True)
        PanelStatus(Pan_ExpOK, True)
    End Sub

    Private Sub Txt_Expname_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_ExpName.TextChanged

        ' Any non-empty text, even spaces, enables Export. Btn_Export_Click rejects blank titles
        ' itself.
        If Txt_ExpName.Text > "" Then Btn_Export.Enabled = True Else Btn_Export.Enabled = False
        Txt_ExpName.Focus()

    End Sub

    ''' <summary>
    ''' Removes the selected set's block from whichever file is chosen, DRARATIA or personal, and
    ''' rewrites the whole file.
    ''' </summary>
    Private Sub Btn_DeleteSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_DeleteKP.Click, ToolStrip_DeleteOneKP.Click

        'Delete this set; if its active it will be set Inactive -------------------

        Dim SetKind As Integer
        If Combo_StoredData.Items.Count = 0 Then Exit Sub  '--- no data -----------

        Dim StringAbove, StringBelow, MidString, ThisItem, ThatItem As String
        Dim iPosv, iPosh, UseThisIndex As Integer

        UseThisIndex = Combo_StoredData.SelectedIndex
        ThisItem = Combo_StoredData.SelectedItem.ToString
        Msg_Text = "Delete ..."
        Msg_Text += "¦Confirm that you want to permanently delete"

        If SetKind = 1 Then Msg_Text += "¦the personal saved K+P set"

        Msg_Text += "¦¦     " & Combo_StoredData.SelectedItem & " ?"
        Msg_BtnTxt = "Yes¦No"
        Msg_BtnDlg = "YN"
        Msg_Type = "I"
        If ShowMessage(Me) <> "Y" Then Exit Sub

        '--- find the fields to be canned ------------------------------------------

        iPosv = InStr(KP_usingthisdata, "<title>" + ThisItem + ControlChars.CrLf) - 1    '---------- the top bit to keep
        iPosh = InStr(iPosv, KP_usingthisdata, ControlChars.CrLf)    '---------- the end of this line
        If iPosh < 0 Then
            'This is an empty data set, so .....
            MidString = Microsoft.VisualBasic.Left(KP_usingthisdata, iPosv)
            If Len(MidString) < 10 Then MidString = ""
        Else 'this is the first or subsequent one, ...

            ' This is everything before the record. Leading line breaks are stripped so the file
            ' does not start with blank lines.
            StringAbove = Microsoft.VisualBasic.Left(KP_usingthisdata, iPosv)   '------------------------ line containing the title
            Do       '-------------------------------------------------------------- delete any leading carriage returns
                If StringAbove.StartsWith(ControlChars.CrLf) Then
                    StringAbove = StringAbove.Remove(0, 2)
                ElseIf StringAbove.StartsWith(ControlChars.Lf) Then
                    StringAbove = StringAbove.Remove(0, 1)
                End If
            Loop Until Not (StringAbove.StartsWith(ControlChars.CrLf) Or StringAbove.StartsWith(ControlChars.Lf))
            '-------------------------------------------------------------------------- I now have the full top of the strings ...

            iPosv = InStr(iPosv, KP_usingthisdata, "<pen10rate>")
            ' iPosh lands on the line feed. If the carriage return is at 1-based 100, iPosh is 101
            ' and StringBelow starts at 102, just after the line break.
            iPosh = InStr(iPosv, KP_usingthisdata, ControlChars.CrLf) + 1
            StringBelow = Microsoft.VisualBasic.Right(KP_usingthisdata, Len(KP_usingthisdata) - iPosh)
            MidString = StringAbove + StringBelow
            '--------------------------------------------------------------------------- I now have everything except the set being deleted
        End If

        '--- write out the whole file (to replace itself ...)
        '--- first, save original that comes from the directory for emergencies -----
        If Rad_DraratiaKP.Checked Then
            ' An DRARATIA library keeps its "<DRARA" header line (the year at characters 7 to 10). If the
            ' delete removed it, the 11-character header is copied from the stored reference file and
            ' put back on top.
            If InStr(MidString, "<DRARA20") = 0 Then
                If My.Computer.FileSystem.FileExists((DirSupp + "/impexpkp.ctd")) Then
                    KPimpexpFile = File.ReadAllText(DirSupp + "/impexpkp.ctx")
                Else
                    KPimpexpFile = File.ReadAllText(DirAppc + "/impexpkp.ctx")
                End If

                iPosh = InStr(KPimpexpFile, "<DRARA20")
                ThatItem = Mid(KPimpexpFile, iPosh, 11) + ControlChars.CrLf
                MidString = ThatItem + MidString
            End If
        End If
        Select Case Rad_DraratiaKP.Checked
            Case True
                ' The file is deleted and written again in full with the set removed.
                My.Computer.FileSystem.DeleteFile(DirSupp + "/impexpkp.ctx")
                File.WriteAllText(DirSupp + "/impexpkp.ctx", MidString)
            Case False
                My.Computer.FileSystem.DeleteFile(DirSupp + "/impexp_my.ctx")
                File.WriteAllText(DirSupp + "/impexp_my.ctx", MidString)
        End Select
        ' These run only after the rewrite, so anything they read from disk already lacks the
        ' deleted set.
        Rad_DraratiaKPorRadYourKP_CheckedChanged(sender, e)
        SetUp_KPimpexpFile(sender, e, KP_usingthisdata)

        '--- now work out what to select in the ComboBox -----------------------------
        If UseThisIndex > 0 Then
            If Combo_StoredData.Items.Count > (UseThisIndex - 1) Then
                Combo_StoredData.SelectedIndex = UseThisIndex - 1
            End If
        Else
            ' With the list empty, index 0 throws, so the catch leaves nothing selected.
            Try
                Combo_StoredData.SelectedIndex = 0
            Catch ex As Exception
                Combo_StoredData.SelectedIndex = -1
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Empties the chosen library after a confirm. Nothing happens when the list is empty.
    ''' </summary>
    Private Sub DeleteAllKP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menu_DeleteAllKP.Click, ToolStrip_DeleteAllKP.Click

        If Combo_StoredData.Items.Count = 0 Then Exit Sub  '--- no data -----------

        Select Case Rad_DraratiaKP.Checked
            Case True
                Msg_Text = "Permanently delete the DRARATIA K+P library ...?"
                Msg_Text += "¦Are you sure you want to permanently delete the main"
                Msg_Text += "¦DRARATIA library of stored K-factors and Penalties? Your"
                Msg_Text += "¦personal K-factors and Penalties will NOT be affected.¦"
                Msg_Text += "¦This is a permanent one-way trip that cannot be undone."

                Msg_BtnTxt = "Yes¦No"
                Msg_BtnDlg = "YN"
                Msg_Type = "C"
                If ShowMessage(Me) <> "Y" Then Exit Sub

                Dim WhereString As String

                ' DateString is "MM-dd-yyyy", so characters 7 to 10 are the current year. "<DRARA"
                ' plus the year plus ">" makes 11 characters, matching what the single-set delete
                ' restores.
                WhereString = "<DRARA" + Mid(DateString, 7, 4) + ">" + ControlChars.CrLf

                My.Computer.FileSystem.DeleteFile(DirSupp + "/impexpkp.ctx")
                ' The DRARATIA file is kept, holding only the header, while the personal file is
                ' deleted outright.
                File.WriteAllText(DirSupp + "/impexpkp.ctx", WhereString)

                Combo_StoredData.Items.Clear()

            Case False

                Msg_Text = "Permanently delete your personal K+P file ...?"
                Msg_Text += "¦Are you sure you want to permanently delete your personal sets"
                Msg_Text += "¦of stored K-factors and Penalties? The DRARATIA library of K-factors"
                Msg_Text += "¦and Penalties will NOT be affected.¦"
                Msg_Text += "¦This is a permanent one-way trip that cannot be undone."
                Msg_BtnTxt = "Yes¦No"
                Msg_BtnDlg = "YN"
                Msg_Type = "C"
                If ShowMessage(Me) <> "Y" Then Exit Sub

                My.Computer.FileSystem.DeleteFile(DirSupp + "/impexp_my.ctx")

                Combo_StoredData.Items.Clear()

        End Select

        ' The first-shown position is restored before Frm_ExpImpKP_Load runs again.
        Xloc = Fst_X
        Yloc = Fst_Y
        Frm_ExpImpKP_Load(sender, e)

    End Sub

    Private Sub Menu_EditStoredKP_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStrip_EditStoredKP.Click, Menu_EditStoredKP.Click

        Frm_KpFileEditCreate.ShowDialog()
        '-- re-load to show updates in the info display startup file -----------------------------------
        Frm_ExpImpKP_Load(sender, e)

    End Sub

    ''' <summary>
    ''' Renames the selected set in place and rewrites the file.
    ''' </summary>
    Private Sub Menu_EditTitle_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Menu_TitleChange.Click

        If Combo_StoredData.Items.Count = 0 Then Exit Sub
        Dim iPosv, iPose As Integer
        Dim Newg As String = ""
        Dim OldTitle As String = Combo_StoredData.SelectedItem.ToString
        If OldTitle > "" Then Newg = TitleCreateEdit(Me, "Revise the title of a stored set of K's and P's", _
                                                    "Edit / revise the title and click OK", _
                                                        True, OldTitle, 50, 160, 90, "")
        If Trim(Newg) = "" Then Exit Sub
        ' The new title counts as a duplicate if it appears anywhere followed by a line break. An
        ' unchanged title also stops here.
        If InStr(KP_usingthisdata, Newg + ControlChars.CrLf) > 0 Then
            Msg_Text = "Duplicate title ..."
            Msg_Text += "¦You already have this title stored! Please re-edit and set"
            Msg_Text += "¦a different title, or delete the other set with this name."
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            ShowMessage(Me)
            Exit Sub
        End If


        ' The first title line that is the old title is replaced, from just after its "<title>"
        ' tag to the end of its line.
        iPosv = InStr(KP_usingthisdata, "<title>" + OldTitle + ControlChars.CrLf) + Len("<title>")    '------------------- the top bit to keep
        iPose = InStr(iPosv, KP_usingthisdata, ControlChars.CrLf)    '------------------- the end of this line

        Dim MidString, StringAbove, StringBelow As String
        StringAbove = Microsoft.VisualBasic.Left(KP_usingthisdata, iPosv - 1)   '------------------------ line containing the title
        ' If the title starts at 21 and its line break is at 31, StringAbove keeps 20 characters
        ' and StringBelow starts at the line break itself.
        StringBelow = Microsoft.VisualBasic.Right(KP_usingthisdata, Len(KP_usingthisdata) - iPose + 1)
        MidString = StringAbove + Newg + StringBelow
        Select Case Rad_DraratiaKP.Checked
            Case True
                My.Computer.FileSystem.DeleteFile(DirSupp + "/impexpkp.ctx")
                File.WriteAllText(DirSupp + "/impexpkp.ctx", MidString)
            Case False
                My.Computer.FileSystem.DeleteFile(DirSupp + "/impexp_my.ctx")
                File.WriteAllText(DirSupp + "/impexp_my.ctx", MidString)
        End Select
        ' The in-memory copy is updated directly, so later edits see the new title without
        ' reloading.
        KP_usingthisdata = MidString
        Combo_StoredData.SelectedText = Newg
        Combo_StoredData.Refresh()
        DoSound("ting")
        Xloc = Me.Location.X - 170
        Yloc = Me.Location.Y - 155
        ' Tnum carries the selected index to Imp_Refresh handlers.
        Tnum = Combo_StoredData.SelectedIndex
        ' Subscribers are told the stored titles changed.
        RaiseEvent Imp_Refresh(Me, e)

    End Sub

    Private Sub Btn_CloseExit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Btn_CloseExit.Click
        Close()
    End Sub

    ''' <summary>
    ''' Any close, including the one in Btn_Export_Click, saves the ctx file.
    ''' </summary>
    Private Sub Form_Closing(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Closing
        ' CLOSING
        SaveCtxFile()
    End Sub

    Private Sub Backup_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Menu_Backup.Click, ToolStrip_Backup.Click
        MakeCtxBackup()
    End Sub

    Private Sub Menu_Info_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Menu_Info.Click, ToolStrip_Help.Click
        ShowHelpPage(Me.Name.ToString)
    End Sub
End Class
