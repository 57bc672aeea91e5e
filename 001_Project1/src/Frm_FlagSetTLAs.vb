''' <summary>
''' Teams of the contest: forty lines, each a 3-letter code (the flag TLA) and a name, kept in the
''' contest file as team_01 to team_40 ("GBRGreat Britain"). A line's flag is picked from
''' Frm_FlagImports; a whole list comes from Frm_FlagTeamsImport (another contest, the CIVA list
''' or the default teams.txt), handed back in ImpFlagTLA (3 characters a team) and ImpFlagDesc.
''' </summary>
Public Class Frm_FlagSetTLAs
    Inherits System.Windows.Forms.Form

    Friend ImpFlagTLA As String = ""
    ''' <summary>
    ''' Indices run from 0 to 40, but only 1 to 40 are filled and read, one for each team line.
    ''' </summary>
    Friend ImpFlagDesc(40) As String

    ''' <summary>
    ''' Element 0 of each control array stays Nothing, so the arrays line up with team numbers 1 to
    ''' 40.
    ''' </summary>
    Friend Txt_TLA(40) As TextBox
    Friend Txt_Desc(40) As TextBox
    Friend Pbx_Flag(40) As PictureBox
    Friend ImageList_NatFlags As New ImageList
    Friend WithEvents Pan_Teams As Panel
    Friend WithEvents Btn_ImpContest As Button
    Friend WithEvents Btn_ImpCIVA As Button
    Friend WithEvents Btn_ImpDefault As Button
    Friend WithEvents Btn_Save As Button
    Friend WithEvents Btn_Cancel As Button

    Public Sub New()
        Text = "  Teams and National flags"
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False : MinimizeBox = False
        ClientSize = New Size(360, 520)
        Pan_Teams = New Panel With {.Location = New Point(0, 0), .Size = New Size(360, 440), .AutoScroll = True}
        Controls.Add(Pan_Teams)
        For n As Integer = 1 To 40
            ' Rows are 26 units apart, so row 40 starts at y = 1022, well below the 440-high
            ' panel, which is why the panel scrolls. Tag gives the click handler its line number,
            ' and the two-digit name suffix gives it to the code box handler.
            Pbx_Flag(n) = New PictureBox With {.Name = "Pbx_Flag" & Format(n, "00"), .Tag = n, .Cursor = Cursors.Hand,
                                               .Location = New Point(10, 8 + 26 * (n - 1)), .Size = New Size(24, 18), .BorderStyle = BorderStyle.FixedSingle}
            ' Codes are capped at three characters and forced to upper case, matching the
            ' three-character slot each code takes when saved.
            Txt_TLA(n) = New TextBox With {.Name = "Txt_TLA" & Format(n, "00"), .MaxLength = 3, .CharacterCasing = CharacterCasing.Upper,
                                           .Location = New Point(42, 6 + 26 * (n - 1)), .Size = New Size(40, 20)}
            Txt_Desc(n) = New TextBox With {.Name = "Txt_Desc" & Format(n, "00"), .MaxLength = 20,
                                            .Location = New Point(90, 6 + 26 * (n - 1)), .Size = New Size(240, 20)}
            AddHandler Pbx_Flag(n).Click, AddressOf Pbx_Flag_Click
            AddHandler Txt_TLA(n).TextChanged, AddressOf Txt_TLA_TextChanged
            Pan_Teams.Controls.Add(Pbx_Flag(n)) : Pan_Teams.Controls.Add(Txt_TLA(n)) : Pan_Teams.Controls.Add(Txt_Desc(n))
        Next
        Btn_ImpContest = New Button With {.Text = "From a contest", .Location = New Point(10, 448), .Size = New Size(105, 26)}
        Btn_ImpCIVA = New Button With {.Text = "CIVA list", .Location = New Point(120, 448), .Size = New Size(105, 26)}
        Btn_ImpDefault = New Button With {.Text = "Default list", .Location = New Point(230, 448), .Size = New Size(105, 26)}
        Btn_Save = New Button With {.Text = "Save", .Location = New Point(170, 484), .Size = New Size(80, 26)}
        Btn_Cancel = New Button With {.Text = "Cancel", .Location = New Point(255, 484), .Size = New Size(80, 26)}
        Controls.AddRange({Btn_ImpContest, Btn_ImpCIVA, Btn_ImpDefault, Btn_Save, Btn_Cancel})
        CancelButton = Btn_Cancel
    End Sub

    Private Sub Frm_FlagSetTLAs_Load(sender As Object, e As EventArgs) Handles Me.Load
        LocateForm(Me, Xloc, 70, Yloc, 35)
        Try
            ImageList_AddFlags(ImageList_NatFlags)
        Catch ex As Exception
            ' Without the flag images the lines still take codes and names.
        End Try
        LoadCtxFile()
        GetAdminData()
        ' Setting each code fires Txt_TLA_TextChanged, so the flag pictures fill in as the lines
        ' load.
        For n As Integer = 1 To 40
            Txt_TLA(n).Text = TeamShort(n)
            Txt_Desc(n).Text = TeamLong(n)
        Next
    End Sub

    Private Sub Txt_TLA_TextChanged(sender As Object, e As EventArgs)
        ' The line number comes from the last two characters of the box name, so "Txt_TLA07" gives
        ' 7.
        Dim n As Integer = Val(Strings.Right(CType(sender, TextBox).Name, 2))
        If Flag_TLA Is Nothing Then Exit Sub
        Dim Position As Integer = Array.IndexOf(Flag_TLA, Txt_TLA(n).Text)
        ' IndexOf gives -1 for no match, and position 0 is also treated as no match. A match at
        ' position 5 shows image 4, because images are counted from 0.
        If Position > 0 And Position <= ImageList_NatFlags.Images.Count Then
            Pbx_Flag(n).Image = ImageList_NatFlags.Images(Position - 1)
        Else
            Pbx_Flag(n).Image = Nothing
        End If
    End Sub

    Private Sub Pbx_Flag_Click(sender As Object, e As EventArgs)
        Dim n As Integer = CInt(CType(sender, PictureBox).Tag)
        ' Ident1 tells the picker which team line is being set. An empty FlagSelected on return
        ' means nothing was picked.
        Ident1 = "team_" & Format(n, "00")
        Frm_FlagImports.ShowDialog()
        If FlagSelected > "" Then
            Txt_TLA(n).Text = FlagSelected
            Dim Position As Integer = Array.IndexOf(Flag_TLA, FlagSelected)
            ' The name from Flag_Name is only filled in when the description is blank, so a typed
            ' name is kept.
            If Trim(Txt_Desc(n).Text) = "" And Position > 0 Then Txt_Desc(n).Text = Trim(Flag_Name(Position))
        End If
    End Sub

    Private Sub Btn_Import_Click(sender As Object, e As EventArgs) Handles Btn_ImpContest.Click, Btn_ImpCIVA.Click, Btn_ImpDefault.Click
        ' YesNo carries the chosen source into the import form. Only a returned "Yes" replaces the
        ' lines; any other value leaves them as they were.
        If sender Is Btn_ImpContest Then
            YesNo = "Contest"
        ElseIf sender Is Btn_ImpCIVA Then
            YesNo = "CIVA"
        Else
            YesNo = "Default"
        End If
        Frm_FlagTeamsImport.ShowDialog()
        If YesNo <> "Yes" Then Exit Sub
        For n As Integer = 1 To 40
            ' Team n reads characters n*3-2 to n*3, so team 1 uses 1-3 and team 40 uses 118-120. A
            ' shorter string leaves the later codes empty.
            Txt_TLA(n).Text = Trim(Mid(ImpFlagTLA, n * 3 - 2, 3))
            Txt_Desc(n).Text = ImpFlagDesc(n)
        Next
    End Sub

    Private Sub Btn_Save_Click(sender As Object, e As EventArgs) Handles Btn_Save.Click
        For n As Integer = 1 To 40
            If Trim(Txt_TLA(n).Text) > "" Then
                ' The code is padded to three characters, so "GB" with "Great Britain" is stored
                ' as "GB Great Britain" and the name always starts at character 4.
                PutX("team_" & Format(n, "00"), Trim(Txt_TLA(n).Text).PadRight(3) & Trim(Txt_Desc(n).Text))
            Else
                ' A line with no code is saved empty, and any description typed on it is dropped.
                PutX("team_" & Format(n, "00"), "")
            End If
        Next
        SaveCtxFile()
        GetAdminData()
        Close()
    End Sub

    Private Sub Btn_Cancel_Click(sender As Object, e As EventArgs) Handles Btn_Cancel.Click
        Close()
    End Sub

End Class
