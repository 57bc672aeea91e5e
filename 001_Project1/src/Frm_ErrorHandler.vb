' When the form loads, it writes the current contest text to a timestamped backup file and names
' the backup folder. It then shows the operating system name and the error text, scrolled to the
' end. Each link label passes a mail, help-page or download address to OpenWithHost.
Imports System.Net.Mail
Public Class Frm_ErrorHandler

    Friend BuFname As String
    Friend UserSystem As String
    Private Sub Frm_Error_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' The path joins DirBack, a time-date stamp and the contest file's name with a ".ctx"
        ' extension, so each error load makes a separate backup.
        BuFname = DirBack & "/" & "Backup " & GetTimeDateStamp() & " - " & GetCtxFilename(ContestFilePath) & ".ctx"
        System.IO.File.WriteAllText(BuFname, DraratiaCtx)
        Lab_Backups.Text = DirBack
        UserSystem = My.Computer.Info.OSFullName.ToString
        Txt_ErrorScript.Text = "User system: " & UserSystem & vbNewLine & vbNewLine & "This is the automated error script returned by the Microsoft .NET code system:" & ErrorText

        ' The caret is put past the end and Ctrl+End is sent, so the last lines of the error
        ' script stay in view.
        Txt_ErrorScript.Select(Txt_ErrorScript.Text.Length + 1, 1)
        SendKeys.Send("^{END}")
    End Sub

    Private Sub LinkLab_Email_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLab_Email.LinkClicked
        ' The error text is appended as the mail body.
        OpenWithHost("mailto:support@scoring-help.example?subject=DRARATIA%20error%20Report&body=" & ErrorText)

    End Sub

    Private Sub LinkLab_Website_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLab_Website.LinkClicked
        OpenWithHost("http://www.scoring-help.example/Get%20help.htm")
    End Sub

    Private Sub LinkLab_MSdotNET_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLab_MSdotNET.LinkClicked
        OpenWithHost("https://www.microsoft.com/en-us/download/details.aspx?id=42643")
    End Sub
End Class
