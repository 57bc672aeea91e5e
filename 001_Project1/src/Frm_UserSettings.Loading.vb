' Fills the user settings form from stored key values when it loads, and builds a text block that
' describes the open file's build, reference number and creation time. Values are read with GetX.
' The PZ setting is written back with PutX only when it has not been stored yet; in that case it
' is taken from a fixed column range in keybd.txt. FormShowing stays False while the controls are
' filled and is set True only after the header strips are prepared.
Partial Public Class Frm_UserSettings
    Inherits System.Windows.Forms.Form

    Public WithEvents Label4 As Label
    Public WithEvents Label21 As Label
    Public WithEvents Label19 As Label
    Public WithEvents Label20 As Label
    Public WithEvents Label17 As Label
    Public WithEvents Label22 As Label
    Public WithEvents Label24 As Label

    Private Sub Frm_UserSettings_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim di As Date, buf As Object, dtim As String, lf As String, fn As String
        Dim bb As String, pf As String

        LocateForm(Me, Xloc, 70, Yloc, 35)

        FormShowing = False

        GetxFlags()

        Pan_Dob.Visible = False

        DoFlagSettings()

        '----------------------------------------------------------------------------------------

        Txt_ResRepPrefix.Text = GetX("admin_resprefix")
        Txt_SeqRepPrefix.Text = GetX("admin_seqprefix")

        '---------------

        buf = OutputTitleEditOnOff()
        If buf <> False Then Rad_EnableEditing.Checked = True Else Rad_DisableEditing.Checked = True

        '---------------

        bb = GetX("admin_acrobuild")

        fn = GetX("admin_fileurn")
        If fn = "" Then
            fn = "(not found)"
        End If

        ' The first six characters of the reference are read as day, month and year and rearranged
        ' into a month/day/year literal, so "150324…" gives "#3/15/24#". "(not found)" gives
        ' "#0/0/0#".
        dtim = "#" & Val(Mid(fn, 3, 2)) & "/" & Val(Mid(fn, 1, 2)) & "/" & Val(Mid(fn, 5, 2)) & "#"

        pf = "Filename: " & Invts & Frm_MainForm.TextFilename.Text & Invts & vbCrLf

        ' A failed conversion is ignored and di keeps its default Date value, which the check
        ' below treats as no date.
        Try
            di = dtim
        Catch ex As Exception
        End Try

        '---------------

        If bb = "" Then
            lf = pf & "Created before DRARATIA build 176-08"
            ' With no build recorded, the reference and time lines are skipped; bb is already
            ' empty, so only lf is shown.
            GoTo NoFileFound1
        End If

        lf = pf & "Created using DRARATIA build:   " & bb

        lf = lf & vbCrLf & "Unique Reference Number:  " & fn
        bb = ""

        If fn <> "(not found)" Then
            ' Characters 7 to 12 of the reference are shown as hours, minutes and seconds.
            bb = vbCrLf & "File DOB was " & Mid(fn, 7, 2) & ":" & Mid(fn, 9, 2) & ":" & Mid(fn, 11, 2)
            If di > #12:00:00 AM# Then
                bb = bb & " on " & Format(di, "dddd d MMMM yyy")
            Else
            End If
        End If

NoFileFound1:

        fn = GetX("admin_pzisused")

        If fn = "Y" Then
            Chk_UseThePZ.Checked = True
        ElseIf fn = "N" Then
            Chk_UseThePZ.Checked = False
        Else

            '-----------------------
            'For when adm_pzisused does not yet exist in an external file EZ8.CTX source file

            fn = System.IO.File.ReadAllText(DirSupp & "/keybd.txt")
            ' Five blanks at columns 106 to 110 mean the setting is off. Storing the result means
            ' later loads take the Y/N branches instead of reading the file.
            Dim pk As String = Mid(fn, 106, 5)
            If pk = "     " Then
                Chk_UseThePZ.Checked = False
                PutX("admin_pzisused", "N")
            Else
                Chk_UseThePZ.Checked = True
                PutX("admin_pzisused", "Y")

            End If
            '-----------------------------

        End If


        '----------------------------------------------------------------------------------------


        Lab_FileBuild.Text = lf & bb


        fn = GetX("admin_icfn")

        bb = GetCtxFilename(ContestFilePath)


        ' The stored original name is shown only when it differs from the current contest file's
        ' name.
        If fn <> bb Then
            Lab_OriginalFilename.Text = fn
        Else
            Lab_OriginalFilename.Text = "(unchanged from the Contest Filename above)"
        End If

        Lab_HexBGcol.BackColor = BGstrip.Color
        Lab_HexBGcol.Text = GetHexBGstripesColour()


        RegPrefix = GetX("admin_regprefix")

        Txt_RtsDelimeter.Text = GetX("admin_rtsdelimiter")

        Txt_RegPrefix.Select()

        SetTheHeaderStripColours(Me)

        'prepare the buttons
        PrepFormHeaderStripsPanel()

        FormShowing = True

    End Sub

End Class
