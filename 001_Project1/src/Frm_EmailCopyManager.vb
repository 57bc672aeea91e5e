' Counts and sizes the ticked contest file, stored photos and sequence images, shows those totals
' in labels, and copies the chosen files into a folder the user picks. Load positions the form,
' loads the contest data and runs MakeData, and each checkbox change runs MakeData again, which
' rebuilds SeqImgList and the stored photo list. The copy button is enabled only when the total
' count is above zero and a target path is set. On copy, CreateAttachmentsArray rebuilds
' EmailAttachments from the same checkbox states and lists. Each file then goes into a photos or
' sequences sub-folder by its extension, or into the folder root otherwise.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Net.Mail
Imports System.Math
Imports System.IO

Public Class Frm_EmailCopyManager

    Friend _
    FoundFile As String

    Friend _
    PhotoZip As String, SeqImgZip As String

    Friend _
    PhotosDir As String, SeqImgDir As String

    Friend _
    ExternalFolderPath As String

    Friend _
    EmailTarget As String

    ''' <summary>
    ''' The counts and per-type sizes are in bytes, except TotalBytes, which ends up holding the sum
    ''' of the three displayed kilobyte figures.
    ''' </summary>
    Friend _
    Cfile As Integer, CfileSize As Integer,
    SeqImgFiles As Integer, SeqImgBytes As Integer,
    PhotoFiles As Integer, PhotoBytes As Integer,
    TotalFiles As Integer, TotalBytes As Integer

    Friend _
    DoneTitleOnce As Boolean

    Friend _
    Finfo As IO.FileInfo


    Private Sub Frm_EmailCopy_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LocateForm(Me, Xloc, 70, Yloc, 35)

        LoadCtxFile()
        MakeData(sender, e)
        DoFlagSettings(sender, e)
        Timer1.Interval = 2000
        DoneTitleOnce = False

    End Sub

    Private Sub DoFlagSettings(sender As Object, e As EventArgs)
        GetxFlags()
        SetTheHeaderStripColours(Me)
    End Sub

    Private Sub MakeData(sender As Object, e As EventArgs) Handles Chk_ContestFile.CheckedChanged,
                                                                       Chk_Photos.CheckedChanged,
                                                                       Chk_SequenceImages.CheckedChanged
        Dim X As Integer
        Dim disp As Double
        Dim NowTxt As String

        ' Cfile is only ever 0 or 1, and the contest size is taken as the character length of
        ' DraratiaCtx rather than read from disk.
        Cfile = 0
        CfileSize = 0
        If Chk_ContestFile.Checked Then
            Cfile = 1
            CfileSize = Len(DraratiaCtx)
        End If

        MakeSeqImgList()
        SeqImgFiles = 0
        SeqImgBytes = 0
        TotalBytes = 0
        Dim ctxname As String = ContestFilePath
        ctxname = GetCtxFilename(ctxname)
        ctxname = ctxname + ".ctx"
        'there can be "bad" characters in the name which are not allowed in a filename, get rid of those (on disk file may be a fixed version of the .ctx filename) 
        FixBadChrs(ctxname, True, True, False)
        If Chk_SequenceImages.Checked Then
            For X = 1 To UBound(SeqImgList)
                Finfo = My.Computer.FileSystem.GetFileInfo(DirSeqs + "/" + SeqImgList(X)) 'NOTE: this size not acurate on disk size for folders > 4 GB
                ' Only images whose name ends in the contest name with .png are counted, so for
                ' "Open.ctx" a file "Run1_Open.png" counts and "Run1_Other.png" does not.
                If Finfo.Name.EndsWith(ctxname.Replace(".ctx", ".png")) Then
                    SeqImgFiles += 1
                    SeqImgBytes += Finfo.Length
                End If
            Next
        End If

        MakeStoredPhotoList()

        PhotoFiles = 0
        PhotoBytes = 0

        If Chk_Photos.Checked Then
            For X = 1 To UBound(ImageNames, 2)
                ' A photo counts only when rows 1 and 2 of its column are both non-empty, and row
                ' 0 supplies the base file name.
                If ImageNames(1, X) > "" And ImageNames(2, X) > "" Then
                    Finfo = My.Computer.FileSystem.GetFileInfo(DirPhot + "/" + ImageNames(0, X) + ".jpg")
                    PhotoFiles += 1
                    PhotoBytes += Finfo.Length
                End If
            Next X
        End If

        Chk_ContestFile.Text = "This DRARATIA contest file:  " + Invts +
                                         GetCtxFilename(ContestFilePath) + ".ctx" + Invts

        Lab_CfileNmbr.Text = Cfile

        ' Kilobytes are truncated, so 1536 bytes gives 1.5, which Int turns into "1 KB".
        disp = CfileSize / 1024
        NowTxt = Format(Int(disp), "#,##0")
        Lab_ContestFileSize.Text = NowTxt + " KB"

        Lab_PhotoNmbr.Text = PhotoFiles
        disp = PhotoBytes / 1024
        NowTxt = Format(Int(disp), "#,##0")
        Lab_PhotoSize.Text = NowTxt + " KB"

        Lab_SeqImgNmbr.Text = SeqImgFiles
        disp = SeqImgBytes / 1024
        NowTxt = Format(Int(disp), "#,##0")
        Lab_SeqImgSize.Text = NowTxt + " KB"

        Lab_TotalNmbr.Text = Cfile + SeqImgFiles + PhotoFiles

        ' This is a string comparison, and since the count is a non-negative number, any count
        ' other than zero sorts above "0".
        If Lab_TotalNmbr.Text > "0" And Txt_CopyPath.Text > "" Then
            Btn_CopyFiles.Enabled = True
        Else : Btn_CopyFiles.Enabled = False
        End If
        NowTxt = Lab_ContestFileSize.Text.Replace(",", "")
        NowTxt = NowTxt.Replace(" KB", "")
        ' The total is rebuilt from the label texts after stripping separators and the unit. Two
        ' files of 1.5 KB each therefore show 1 + 1 = 2 KB, not 3.
        TotalBytes += CInt(NowTxt)
        NowTxt = Lab_PhotoSize.Text.Replace(",", "")
        NowTxt = NowTxt.Replace(" KB", "")
        TotalBytes += CInt(NowTxt)
        NowTxt = Lab_SeqImgSize.Text.Replace(",", "")
        NowTxt = NowTxt.Replace(" KB", "")
        TotalBytes += CInt(NowTxt)
        NowTxt = Format(TotalBytes, "#,##0")
        Lab_TotalSize.Text = NowTxt + " KB"

        Lab_CopyMessage.Visible = False

    End Sub

    Private Sub CreateAttachmentsArray(sender As Object, e As EventArgs)
        Dim AttCount As Integer = 0
        Dim X As Integer

        ' Slots 1 to 999 are usable because index 0 is never filled, so the copy loop and the
        ' trimmed array both start at 1.
        EmailAttachments = New String(999) {}

        If Chk_ContestFile.Checked Then
            AttCount += 1
            EmailAttachments(AttCount) = DirConx + "/" + GetCtxFilename(ContestFilePath) + ".ctx"
        End If

        If Chk_Photos.Checked Then
            For X = 1 To UBound(ImageNames, 2)
                If ImageNames(1, X) > "" And ImageNames(2, X) > "" Then
                    AttCount += 1
                    EmailAttachments(AttCount) = DirPhot + "/" + ImageNames(0, X) + ".jpg"
                End If
            Next X
        End If

        If Chk_SequenceImages.Checked Then
            For X = 1 To UBound(SeqImgList)
                AttCount += 1
                EmailAttachments(AttCount) = DirSeqs + "/" + SeqImgList(X)
            Next X
        End If

        ' With nothing ticked, AttCount stays 0 and only the empty slot 0 remains, so the copy
        ' loop does not run.
        ReDim Preserve EmailAttachments(AttCount)

    End Sub

    Private Sub Btn_Browse_Click(sender As Object, e As EventArgs) Handles Btn_Browse.Click

        Dim FolderBrowserDialog1 = New FolderBrowserDialog

        ' Reopens the dialog at the last chosen folder.
        If ExternalFolderPath > "" Then
            FolderBrowserDialog1.SelectedPath = ExternalFolderPath
        End If

        If FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then
            Txt_CopyPath.Text = FolderBrowserDialog1.SelectedPath
            ExternalFolderPath = Txt_CopyPath.Text
        End If

        ' Cancelling the dialog keeps the earlier path, so the button state still follows that
        ' path.
        If ExternalFolderPath > "" And Lab_TotalNmbr.Text > "0" Then
            Btn_CopyFiles.Enabled = True
        Else : Btn_CopyFiles.Enabled = False
        End If

    End Sub

    Private Sub Btn_CopyFiles_Click(sender As Object, e As EventArgs) Handles Btn_CopyFiles.Click
        CreateAttachmentsArray(sender, e)

        Dim Y As Integer
        Dim X As Integer
        Dim fname As String
        Dim ftarget As String

        Try
            ' Both sub-folders are made before any copying, even if no photos or images are
            ' ticked, and a failure here stops the copy before any file is touched.
            If Not My.Computer.FileSystem.DirectoryExists(Txt_CopyPath.Text + "/photos") Then
                My.Computer.FileSystem.CreateDirectory(Txt_CopyPath.Text + "/photos")
            End If
            If Not My.Computer.FileSystem.DirectoryExists(Txt_CopyPath.Text + "/sequences") Then
                My.Computer.FileSystem.CreateDirectory(Txt_CopyPath.Text + "/sequences")
            End If
        Catch ex As Exception
            Msg_Text = "Ooops ...¦The sub-folders at:¦ ¦"
            Msg_Text += "    " + Txt_CopyPath.Text + "/photos¦"
            Msg_Text += "    " + Txt_CopyPath.Text + "/sequences"
            Msg_Text += "¦ ¦are missing or can't be made ... please fix this problem and try again."
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "I"
            Msg_Type = "I"
            ShowMessage(Me)
            Exit Sub
        End Try

        Try
            Lab_CopyMessage.Text = "Working ..."
            Lab_CopyMessage.ForeColor = Color.DarkRed
            Lab_CopyMessage.Visible = True
            ' Forces "Working ..." to paint before the copy loop, which runs on the UI thread and
            ' blocks repainting until it ends.
            Me.Refresh()
            For X = 1 To UBound(EmailAttachments)
                ftarget = Txt_CopyPath.Text
                fname = EmailAttachments(X)
                Y = LastSlash(fname)
                ' Keeps only the text after the position LastSlash returns, so the file lands
                ' directly in the target folder and not in a rebuilt source path.
                If Y > 0 Then fname = VB.Right(fname, Len(fname) - Y)
                If fname.EndsWith(".jpg") Then
                    ftarget += "/photos"
                ElseIf fname.EndsWith(".png") Then
                    ftarget += "/sequences"
                End If
                ' An existing target is removed first because CopyFile without an overwrite flag
                ' throws when the destination already exists.
                If My.Computer.FileSystem.FileExists(ftarget + "/" + fname) Then
                    My.Computer.FileSystem.DeleteFile(ftarget + "/" + fname)
                End If
                My.Computer.FileSystem.CopyFile(EmailAttachments(X), ftarget + "/" + fname)
            Next
        Catch ex As Exception
            Msg_Text = "Ooops ...¦File copying has failed ..."
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "I"
            Msg_Type = "I"
            ShowMessage(Me)
            Exit Sub
        End Try

        ' Reached only when every listed file was copied.
        Lab_CopyMessage.Text = "Done!"
        Lab_CopyMessage.ForeColor = Color.DarkGreen
        DoSound("ting")

    End Sub

    Private Sub Btn_CloseExit_Click(sender As Object, e As EventArgs) Handles Btn_CloseExit.Click
        Me.Close()
    End Sub

End Class
