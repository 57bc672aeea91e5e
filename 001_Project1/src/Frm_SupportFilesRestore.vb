' Lets the user restore chosen support files by deleting each ticked file from the DirSupp folder
' and copying a fresh one from the DirAppc folder. Seven checkboxes pick the files, and the
' restore button is enabled only while at least one of them is ticked. The click handler tries
' each file on its own, counts successes and collects failed names. It then reports either the
' count or the failures through the shared Msg_ fields and ShowMessage. Closing the form clears
' every tick.
Imports System.IO

Public Class Frm_SupportFilesRestore

    Private Sub Frm_SupportFilesReset_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        'Position the form close to the previous one
        LocateForm(Me, Xloc, +70, Yloc, +35)

        'Set Initial cond of the RestoreFiles Button
        CheckTheCheckBoxes(sender, e)

        ' Set the colours in the info-strip and close button in this form
        SetTheHeaderStripColours(Me)

    End Sub
    ''' <summary>
    ''' This runs on load and whenever any of the seven boxes changes, so the button always matches
    ''' the current ticks and a restore can never start with nothing selected.
    ''' </summary>
    Private Sub CheckTheCheckBoxes(ByVal sender As Object, ByVal e As EventArgs) _
                                    Handles Chk_draratia_actypes.CheckedChanged, Chk_comments.CheckedChanged,
                                    Chk_fairplay.CheckedChanged, Chk_impexpkp.CheckedChanged, Chk_keybd.CheckedChanged,
                                    Chk_levels.CheckedChanged, Chk_teams.CheckedChanged

        ' The flag and button are reset first, so unticking the last box disables the button
        ' again.
        OK = False
        Btn_RestoreFiles.Enabled = False
        If Chk_draratia_actypes.Checked Then OK = True
        If Chk_comments.Checked Then OK = True
        If Chk_fairplay.Checked Then OK = True
        If Chk_impexpkp.Checked Then OK = True
        If Chk_keybd.Checked Then OK = True
        If Chk_levels.Checked Then OK = True
        If Chk_teams.Checked Then OK = True
        If OK Then Btn_RestoreFiles.Enabled = True

    End Sub

    ''' <summary>
    ''' Each ticked file has its own Try, so one failure does not stop the rest. SS counts the files
    ''' restored, and SS_Files gathers each failed name, indented on its own line.
    ''' </summary>
    Private Sub Btn_RestoreFiles_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Btn_RestoreFiles.Click

        Dim SS As Integer = 0
        Dim PlS As String = ""
        Dim FIs As String = ""
        Dim SS_Files As String = ""

        If Chk_draratia_actypes.Checked Then
            Try
                ' DeleteFile throws when the target is absent, so a missing support file skips the
                ' copy and is reported as failed. The delete comes first because CopyFile without
                ' the overwrite flag fails when the target exists.
                My.Computer.FileSystem.DeleteFile(DirSupp & "/draratia_actypes.txt")
                My.Computer.FileSystem.CopyFile(DirAppc & "/draratia_actypes.txt", DirSupp & "/draratia_actypes.txt")
                SS = SS + 1
            Catch Ex As Exception
                SS_Files = SS_Files & "        " & "draratia_actypes.txt" & vbNewLine
            End Try
        End If

        If Chk_comments.Checked Then
            Try
                My.Computer.FileSystem.DeleteFile(DirSupp & "/comments.xml")
                My.Computer.FileSystem.CopyFile(DirAppc & "/comments.xml", DirSupp & "/comments.xml")
                SS = SS + 1
            Catch ex As Exception
                SS_Files = SS_Files & "        " & "comments.xml" & vbNewLine
            End Try
        End If

        If Chk_fairplay.Checked Then
            Try
                My.Computer.FileSystem.DeleteFile(DirSupp & "/fairplay.ctx")
                My.Computer.FileSystem.CopyFile(DirAppc & "/fairplay.ctx", DirSupp & "/fairplay.ctx")
                SS = SS + 1
            Catch ex As Exception
                SS_Files = SS_Files & "        " & "fairplay.ctx" & vbNewLine
            End Try
        End If

        If Chk_impexpkp.Checked Then
            Try
                My.Computer.FileSystem.DeleteFile(DirSupp & "/impexpkp.ctx")
                My.Computer.FileSystem.CopyFile(DirAppc & "/impexpkp.ctx", DirSupp & "/impexpkp.ctx")
                ' This runs after the copy and inside the Try, so if it throws, impexpkp.ctx is
                ' listed as failed even though the fresh copy is already in place.
                FixImpExpCtxFinalFreestyleP9Error()
                SS = SS + 1
            Catch ex As Exception
                SS_Files = SS_Files & "        " & "impexpkp.ctx" & vbNewLine
            End Try
        End If

        If Chk_keybd.Checked Then
            Try
                My.Computer.FileSystem.DeleteFile(DirSupp & "/keybd.txt")
                My.Computer.FileSystem.CopyFile(DirAppc & "/keybd.txt", DirSupp & "/keybd.txt")
                SS = SS + 1
            Catch ex As Exception
                SS_Files = SS_Files & "        " & "keybd.txt" & vbNewLine
            End Try
        End If

        If Chk_levels.Checked Then
            Try
                My.Computer.FileSystem.DeleteFile(DirSupp & "/levels.txt")
                My.Computer.FileSystem.CopyFile(DirAppc & "/levels.txt", DirSupp & "/levels.txt")
                SS = SS + 1
            Catch ex As Exception
                SS_Files = SS_Files & "        " & "levels.txt" & vbNewLine
            End Try
        End If

        If Chk_teams.Checked Then
            Try
                My.Computer.FileSystem.DeleteFile(DirSupp & "/teams.txt")
                My.Computer.FileSystem.CopyFile(DirAppc & "/teams.txt", DirSupp & "/teams.txt")
                SS = SS + 1
            Catch ex As Exception
                SS_Files = SS_Files & "        " & "teams.txt" & vbNewLine
            End Try
        End If

        ' The wording follows the success count. For example, SS = 3 gives "3 files have been
        ' restored", while SS = 1 gives "1 file has been restored".
        If SS = 1 Then
            PlS = " has"
            FIs = " has"
        Else
            PlS = "s have"
            FIs = "s has"
        End If

        ' The success message appears only when no failure was collected. Otherwise only the
        ' failed names are shown, and the success count is left out.
        If SS_Files = "" Then
            Msg_Text = "Job done ..."
            Msg_Text = Msg_Text & "¦   " & SS & " file" & PlS & " been restored."
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            ShowMessage(Me)
        Else
            Msg_Text = "Ooops ..."
            Msg_Text = Msg_Text & "¦Restoration of the following support file" & FIs & " failed:¦ "
            Msg_Text = Msg_Text & "¦" & SS_Files
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            ShowMessage(Me)
        End If

    End Sub

    Private Sub Btn_CloseExit_Click(sender As Object, e As EventArgs) Handles Btn_CloseExit.Click

        Me.Close()

    End Sub
    ''' <summary>
    ''' Clearing the boxes also raises CheckedChanged for each one, which runs CheckTheCheckBoxes
    ''' and leaves the restore button disabled if this form instance is shown again.
    ''' </summary>
    Private Sub FormIsNowClosing(sender As Object, e As EventArgs) Handles Me.FormClosing

        Chk_draratia_actypes.CheckState = CheckState.Unchecked
        Chk_comments.CheckState = CheckState.Unchecked
        Chk_fairplay.CheckState = CheckState.Unchecked
        Chk_impexpkp.CheckState = CheckState.Unchecked
        Chk_keybd.CheckState = CheckState.Unchecked
        Chk_levels.CheckState = CheckState.Unchecked
        Chk_teams.CheckState = CheckState.Unchecked

    End Sub

End Class
