''' <summary>
''' Lets the user pick officials (four jury rows and four single roles) from another contest file
''' and hands the ticked ones back to the caller through the shared TxStore1 array. On load a
''' contest file dialog is shown, and its result comes back through the shared OK flag and
''' CopyString path. A .ctx file is read as text and its officer keys are pulled out with GetFx into
''' the panel labels, while a .ctf file goes to GetV4fileTranslated and the form closes. A box stays
''' ticked only while its name label has text, and Import copies each ticked row into TxStore1 and
''' sets OK True before closing.
''' </summary>
Public Class Frm_JuryAndOfficialsImport
    Friend CurrContest As String
    Friend ImpContestName As String
    Friend ImpCtfx As String
    Friend ImpCtf As String
    Friend Jury As Integer
    Friend Offs As Integer
    Private Sub Frm_JuryAndOfficialsImport_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Both stores are reset to a single empty cell, so nothing from an earlier import is left
        ' over if this form closes without an import.
        ReDim TxStore1(0, 0)
        ReDim TxStore2(0, 0)
        LocateForm(Me, Xloc, 250, Yloc, 150)
        CurrContest = Frm_MainForm.TextFilename.Text

        ImpContestName = ""
        CurrContest = Frm_MainForm.TextFilename.Text
        ' OK is set True before the dialog, and if it comes back False the form closes without
        ' reading any file.
        OK = True
        Frm_ContestFileExplore.ShowDialog()
        If Not OK Then
            Me.Close()
        Else
            Dim I As Integer, S As String

            Dim J As Integer
            ' With J as the position LastSlash returns, the header shows the last Len - J
            ' characters; for example a 10-character path with J = 4 shows its last 6 characters.
            J = LastSlash(CopyString)
            HdrStrip_1.Text = "  File: " + Strings.Right(CopyString, Len(CopyString) - J)
            ' All boxes are unticked before the labels are filled, so no box from a previous use
            ' stays set.
            Btn_Clear_Click(sender, e)
            Dim Lx As Label
            Dim StrFx As String
            Dim Fx As String


            ' The extension test ignores case, so "CTX" and "CTF" are read as well.
            Select Case LCase(Strings.Right(CopyString, 3))

                Case "ctx"
                    ' read as a string that can be parsed
                    ImpCtfx = IO.File.ReadAllText(CopyString)
                    ' For I = 2 the keys "officer_jury2name1", "officer_jury2name2" and
                    ' "officer_jury2nat" go to Lab_JP2a, Lab_JP2b and Lab_JP2nat. Each label gets
                    ' either the trimmed value or "", which clears old text. Controls are looked
                    ' up by name in Pan_Data, so each label must sit directly in that panel or Lx
                    ' is Nothing.
                    For I = 1 To 4
                        Fx = "officer_jury" & I & "name"
                        StrFx = GetFx(Fx & 1, ImpCtfx)
                        Lx = Pan_Data.Controls("Lab_JP" & I & "a")
                        ' Comparing the trimmed text with "" is true for any non-empty value.
                        If Trim(StrFx) > "" Then Lx.Text = Trim(StrFx) Else Lx.Text = ""
                        StrFx = GetFx(Fx & 2, ImpCtfx)
                        Lx = Pan_Data.Controls("Lab_JP" & I & "b")
                        If Trim(StrFx) > "" Then Lx.Text = Trim(StrFx) Else Lx.Text = ""
                        Fx = "officer_jury" & I & "nat"
                        StrFx = GetFx(Fx, ImpCtfx)
                        Lx = Pan_Data.Controls("Lab_JP" & I & "nat")
                        If Trim(StrFx) > "" Then Lx.Text = Trim(StrFx) Else Lx.Text = ""
                    Next
                    ' For the four single roles the labels are written only when the name1 key has
                    ' text. Otherwise all three labels keep their current text, and the name2 and
                    ' nat keys are not read at all.
                    Fx = "officer_cdname"
                    StrFx = GetFx(Fx & 1, ImpCtfx)
                    If Trim(StrFx) > "" Then
                        Lx = Pan_Data.Controls("Lab_CDa")
                        If Trim(StrFx) > "" Then Lx.Text = Trim(StrFx) Else Lx.Text = ""
                        StrFx = GetFx(Fx & 2, ImpCtfx)
                        Lx = Pan_Data.Controls("Lab_CDb")
                        If Trim(StrFx) > "" Then Lx.Text = Trim(StrFx) Else Lx.Text = ""
                        Fx = "officer_cdnat"
                        StrFx = GetFx(Fx, ImpCtfx)
                        Lx = Pan_Data.Controls("Lab_CDnat")
                        If Trim(StrFx) > "" Then Lx.Text = Trim(StrFx) Else Lx.Text = ""
                    End If

                    Fx = "officer_sdname"
                    StrFx = GetFx(Fx & 1, ImpCtfx)
                    If Trim(StrFx) > "" Then
                        Lx = Pan_Data.Controls("Lab_SDa")
                        If Trim(StrFx) > "" Then Lx.Text = Trim(StrFx) Else Lx.Text = ""
                        StrFx = GetFx(Fx & 2, ImpCtfx)
                        Lx = Pan_Data.Controls("Lab_SDb")
                        If Trim(StrFx) > "" Then Lx.Text = Trim(StrFx) Else Lx.Text = ""
                        Fx = "officer_sdnat"
                        StrFx = GetFx(Fx, ImpCtfx)
                        Lx = Pan_Data.Controls("Lab_SDnat")
                        If Trim(StrFx) > "" Then Lx.Text = Trim(StrFx) Else Lx.Text = ""
                    End If

                    Fx = "officer_fdname"
                    StrFx = GetFx(Fx & 1, ImpCtfx)
                    If Trim(StrFx) > "" Then
                        Lx = Pan_Data.Controls("Lab_FDa")
                        If Trim(StrFx) > "" Then Lx.Text = Trim(StrFx) Else Lx.Text = ""
                        StrFx = GetFx(Fx & 2, ImpCtfx)
                        Lx = Pan_Data.Controls("Lab_FDb")
                        If Trim(StrFx) > "" Then Lx.Text = Trim(StrFx) Else Lx.Text = ""
                        Fx = "officer_fdnat"
                        StrFx = GetFx(Fx, ImpCtfx)
                        Lx = Pan_Data.Controls("Lab_FDnat")
                        If Trim(StrFx) > "" Then Lx.Text = Trim(StrFx) Else Lx.Text = ""
                    End If

                    Fx = "officer_cjname"
                    StrFx = GetFx(Fx & 1, ImpCtfx)
                    If Trim(StrFx) > "" Then
                        Lx = Pan_Data.Controls("Lab_CJa")
                        If Trim(StrFx) > "" Then Lx.Text = Trim(StrFx) Else Lx.Text = ""
                        StrFx = GetFx(Fx & 2, ImpCtfx)
                        Lx = Pan_Data.Controls("Lab_CJb")
                        If Trim(StrFx) > "" Then Lx.Text = Trim(StrFx) Else Lx.Text = ""
                        Fx = "officer_cjnat"
                        StrFx = GetFx(Fx, ImpCtfx)
                        Lx = Pan_Data.Controls("Lab_CJnat")
                        If Trim(StrFx) > "" Then Lx.Text = Trim(StrFx) Else Lx.Text = ""
                    End If
                    Me.Show()
                ' A .ctf file is handled by GetV4fileTranslated instead of the label panel, and
                ' the form closes with OK False.
                Case "ctf"
                    GetV4fileTranslated()
                    OK = False
                    Me.Close()
            End Select
            ' OK is cleared after either branch, and an unknown extension also ends here with OK
            ' False, so the caller sees True only after Btn_Import sets it.
            OK = False
        End If
    End Sub

    ''' <summary>
    ''' Each tick raises CkbTest, so rows whose name label is empty end up unticked again.
    ''' </summary>
    Private Sub Btn_CheckAll_Click(sender As Object, e As EventArgs) Handles Btn_CheckAll.Click
        Ckb_JP1.Checked = True
        Ckb_JP2.Checked = True
        Ckb_JP3.Checked = True
        Ckb_JP4.Checked = True
        Ckb_CD.Checked = True
        Ckb_SD.Checked = True
        Ckb_FD.Checked = True
        Ckb_CJ.Checked = True
    End Sub
    Private Sub Btn_Clear_Click(sender As Object, e As EventArgs) Handles Btn_ClearAll.Click
        Ckb_JP1.Checked = False
        Ckb_JP2.Checked = False
        Ckb_JP3.Checked = False
        Ckb_JP4.Checked = False
        Ckb_CD.Checked = False
        Ckb_SD.Checked = False
        Ckb_FD.Checked = False
        Ckb_CJ.Checked = False
    End Sub
    ''' <summary>
    ''' Shared CheckedChanged handler for all eight boxes: a box whose "a" label trims to "" is
    ''' unticked at once. Only the "a" label is tested, so a row holding just a second part or a
    ''' nationality cannot be ticked.
    ''' </summary>
    Private Sub CkbTest(sender As Object, e As EventArgs) Handles Ckb_JP1.CheckedChanged, Ckb_JP2.CheckedChanged, Ckb_JP3.CheckedChanged, Ckb_JP4.CheckedChanged, Ckb_CD.CheckedChanged, Ckb_SD.CheckedChanged, Ckb_FD.CheckedChanged, Ckb_CJ.CheckedChanged

        Dim S As String
        Dim T$

        ' Name is read late-bound from the sender object.
        S = sender.Name

        Select Case S
            Case "Ckb_JP1"
                T$ = Trim(Lab_JP1a.Text)
                ' Setting Checked False raises this handler again, but the box is then already
                ' False, so no further change follows.
                If T$ = "" Then Ckb_JP1.Checked = False
            Case "Ckb_JP2"
                T$ = Trim(Lab_JP2a.Text)
                If T$ = "" Then Ckb_JP2.Checked = False
            Case "Ckb_JP3"
                T$ = Trim(Lab_JP3a.Text)
                If T$ = "" Then Ckb_JP3.Checked = False
            Case "Ckb_JP4"
                T$ = Trim(Lab_JP4a.Text)
                If T$ = "" Then Ckb_JP4.Checked = False
            Case "Ckb_CD"
                T$ = Trim(Lab_CDa.Text)
                If T$ = "" Then Ckb_CD.Checked = False
            Case "Ckb_SD"
                T$ = Trim(Lab_SDa.Text)
                If T$ = "" Then Ckb_SD.Checked = False
            Case "Ckb_FD"
                T$ = Trim(Lab_FDa.Text)
                If T$ = "" Then Ckb_FD.Checked = False
            Case "Ckb_CJ"
                T$ = Trim(Lab_CJa.Text)
                If T$ = "" Then Ckb_CJ.Checked = False
        End Select

    End Sub

    Private Sub Btn_Import_Click(sender As Object, e As EventArgs) Handles Btn_Import.Click
        ' With nothing ticked, OK stays False from Load and TxStore1 stays the one-cell array, and
        ' the form still closes.
        If Ckb_JP1.Checked Or Ckb_JP2.Checked Or Ckb_JP3.Checked Or Ckb_JP4.Checked Or Ckb_CD.Checked Or Ckb_SD.Checked Or Ckb_FD.Checked Or Ckb_CJ.Checked Then
            OK = True
            ' ReDim without Preserve builds a fresh 9 x 3 array. Row 0 is unused, rows 1-4 are the
            ' jury, and rows 5-8 are CD, SD, FD and CJ. Column 0 is the "a" part, column 1 the "b"
            ' part and column 2 the nationality, while unticked rows keep their default values.
            ReDim TxStore1(8, 2)
            If Ckb_JP1.Checked Then
                TxStore1(1, 0) = Lab_JP1a.Text
                TxStore1(1, 1) = Lab_JP1b.Text
                TxStore1(1, 2) = Lab_JP1nat.Text
            End If
            If Ckb_JP2.Checked Then
                TxStore1(2, 0) = Lab_JP2a.Text
                TxStore1(2, 1) = Lab_JP2b.Text
                TxStore1(2, 2) = Lab_JP2nat.Text
            End If
            If Ckb_JP3.Checked Then
                TxStore1(3, 0) = Lab_JP3a.Text
                TxStore1(3, 1) = Lab_JP3b.Text
                TxStore1(3, 2) = Lab_JP3nat.Text
            End If
            If Ckb_JP4.Checked Then
                TxStore1(4, 0) = Lab_JP4a.Text
                TxStore1(4, 1) = Lab_JP4b.Text
                TxStore1(4, 2) = Lab_JP4nat.Text
            End If
            If Ckb_CD.Checked Then
                TxStore1(5, 0) = Lab_CDa.Text
                TxStore1(5, 1) = Lab_CDb.Text
                TxStore1(5, 2) = Lab_CDnat.Text
            End If
            If Ckb_SD.Checked Then
                TxStore1(6, 0) = Lab_SDa.Text
                TxStore1(6, 1) = Lab_SDb.Text
                TxStore1(6, 2) = Lab_SDnat.Text
            End If
            If Ckb_FD.Checked Then
                TxStore1(7, 0) = Lab_FDa.Text
                TxStore1(7, 1) = Lab_FDb.Text
                TxStore1(7, 2) = Lab_FDnat.Text
            End If
            If Ckb_CJ.Checked Then
                TxStore1(8, 0) = Lab_CJa.Text
                TxStore1(8, 1) = Lab_CJb.Text
                TxStore1(8, 2) = Lab_CJnat.Text
            End If
        End If
        ' The form closes whether or not anything was imported, so the caller reads OK and
        ' TxStore1 to tell the cases apart.
        Me.Close()
    End Sub
End Class
