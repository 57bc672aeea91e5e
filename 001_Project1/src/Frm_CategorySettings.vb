''' <summary>
''' Level (class / category) names of the contest: twelve lines, each a 3-letter short code and a
''' long name, kept in the contest file as level_01 to level_12 ("SPTSports").
''' </summary>
Public Class Frm_CategorySettings
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Arrays declared with an upper bound of 12 hold 13 elements, but index 0 is never created or
    ''' used, so entries 1 to 12 line up with level_01 to level_12 and with LevelShort and
    ''' LevelLong.
    ''' </summary>
    Friend Txt_Short(12) As TextBox
    Friend Txt_Long(12) As TextBox
    Friend WithEvents Btn_Save As Button
    Friend WithEvents Btn_Cancel As Button

    Public Sub New()
        Text = "  Pilot Levels / Classes"
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False : MinimizeBox = False
        ClientSize = New Size(330, 400)
        Dim Lab As New Label With {.Text = "Code    Level or class name", .Location = New Point(12, 8), .AutoSize = True}
        Controls.Add(Lab)
        For n As Integer = 1 To 12
            ' Each row sits 26 pixels below the last, so row 1 is at y = 32 and row 12 at y = 318,
            ' above the buttons at y = 360.
            Txt_Short(n) = New TextBox With {.Name = "Txt_Short" & Format(n, "00"), .MaxLength = 3, .CharacterCasing = CharacterCasing.Upper,
                                             .Location = New Point(12, 6 + 26 * n), .Size = New Size(40, 20)}
            Txt_Long(n) = New TextBox With {.Name = "Txt_Long" & Format(n, "00"), .MaxLength = 30,
                                            .Location = New Point(60, 6 + 26 * n), .Size = New Size(255, 20)}
            Controls.Add(Txt_Short(n)) : Controls.Add(Txt_Long(n))
        Next
        Btn_Save = New Button With {.Text = "Save", .Location = New Point(150, 360), .Size = New Size(80, 26)}
        Btn_Cancel = New Button With {.Text = "Cancel", .Location = New Point(235, 360), .Size = New Size(80, 26)}
        Controls.Add(Btn_Save) : Controls.Add(Btn_Cancel)
        AcceptButton = Btn_Save : CancelButton = Btn_Cancel
    End Sub

    Private Sub Frm_CategorySettings_Load(sender As Object, e As EventArgs) Handles Me.Load
        LocateForm(Me, Xloc, 70, Yloc, 35)
        ' The contest file is loaded and GetAdminData run before filling, so the boxes show what
        ' the file holds now and not older LevelShort and LevelLong values.
        LoadCtxFile()
        GetAdminData()
        For n As Integer = 1 To 12
            Txt_Short(n).Text = LevelShort(n)
            Txt_Long(n).Text = LevelLong(n)
        Next
    End Sub

    Private Sub Btn_Save_Click(sender As Object, e As EventArgs) Handles Btn_Save.Click
        For n As Integer = 1 To 12
            ' A level needs its 3-letter code and a name (GetAdminData skips shorter entries).
            If Len(Trim(Txt_Short(n).Text)) = 3 And Trim(Txt_Long(n).Text) > "" Then
                ' Code and name are stored with no separator, so "SPT" and "Sports" give
                ' "SPTSports"; the code is exactly three characters here.
                PutX("level_" & Format(n, "00"), UCase(Trim(Txt_Short(n).Text)) & Trim(Txt_Long(n).Text))
            Else
                ' A row missing either part clears its key instead of keeping the old value.
                PutX("level_" & Format(n, "00"), "")
            End If
        Next
        SaveCtxFile()
        ' Run after the save so LevelShort and LevelLong match what was written.
        GetAdminData()
        Close()
    End Sub

    Private Sub Btn_Cancel_Click(sender As Object, e As EventArgs) Handles Btn_Cancel.Click
        ' Closing without PutX or SaveCtxFile discards any edits.
        Close()
    End Sub

End Class
