''' <summary>
''' Context menu > IAC contest file generator: makes a new contest file for an International
''' Aerobatic Club contest in the contest folder, with the same tags and default support data as
''' File > New. On success OK is True and NewDraratiaFile and CopyString hold the new file's path,
''' which the main form then opens.
''' </summary>
Public Class Frm_CreateIACcontestfile

    Private Sub Frm_CreateIACcontestfile_Load(sender As Object, e As EventArgs) Handles Me.Load
        OK = False
        NewDraratiaFile = ""
        CopyString = ""
    End Sub

    Private Sub Btn_Create_Click(sender As Object, e As EventArgs) Handles Btn_Create.Click
        Dim FileTitle As String = Trim(TextEventName.Text)
        FixBadChrs(FileTitle)
        If FileTitle = "" Then Exit Sub
        Dim NewFile As String = DirConx & "/" & FileTitle & ".ctx"
        If IO.File.Exists(NewFile) Then
            Msg_Text = "File exists ..."
            Msg_Text &= "¦There is already a contest file called " & FileTitle & ".ctx"
            Msg_Text &= "¦Please choose another contest name."
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            ShowMessage(Me)
            Exit Sub
        End If

        Dim Ctx As String = "<admin_acrobuild>" & Microsoft.VisualBasic.Right(SoftVer, 8) & vbCrLf
        Ctx &= "<admin_club>International Aerobatic Club" & vbCrLf
        Ctx &= "<admin_dates>" & Trim(TextDateRange.Text) & vbCrLf
        Ctx &= "<admin_fileurn>" & GetDateTime("") & vbCrLf
        Ctx &= "<admin_icfn>" & FileTitle & ".ctx" & vbCrLf
        Ctx &= "<admin_place>" & Trim(TextAirfield.Text) & vbCrLf
        Ctx &= "<admin_title>" & Trim(TextEventName.Text) & vbCrLf
        Ctx &= "<data>" & DefaultFlags() & vbCrLf
        Ctx &= IO.File.ReadAllText(DirSupp & "/fairplay.ctx")
        Ctx &= IO.File.ReadAllText(DirSupp & "/levels.txt")
        Ctx &= IO.File.ReadAllText(DirSupp & "/teams.txt")
        IO.File.WriteAllText(NewFile, Ctx)

        NewDraratiaFile = NewFile
        CopyString = NewFile
        OK = True
        Me.Close()
    End Sub

End Class
