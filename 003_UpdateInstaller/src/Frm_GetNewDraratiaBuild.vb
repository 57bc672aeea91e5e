''' <summary>
''' When the form loads, it hands control to a downloaded installer. Unless the shared
''' NewVerFileName is "None", it kills any running process whose name contains the main
''' application's title and deletes any old copy of the installer from the temp folder. It then
''' renames the downloaded temp file to NewVerFileName and starts it. If deleting or renaming fails,
''' a message is shown and the form closes at once. If the installer can't be started, a copy is put
''' on the desktop instead.
''' </summary>
Public Class Frm_GetNewDraratiaBuild

    Friend MsgStyle = MsgBoxStyle.Critical Or MsgBoxStyle.Question Or MsgBoxStyle.MsgBoxSetForeground

    Public Sub Frm_Update_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        'local variables
        Dim localProcess As Process

        ' With "None", the form closes without touching any file.
        If NewVerFileName = "None" Then
            Call Me.Close()
        Else
            Dim LocalDir As String
            LocalDir = My.Computer.FileSystem.SpecialDirectories.Temp
            MessageBox.Show("DRARATIA will now be closed and the new build installed.", "Ready to Install ...", MessageBoxButtons.OK, MessageBoxIcon.Information)
            'close the main app
            Try
                For Each localProcess In Process.GetProcesses
                    ' Every matching process is killed, not just the first. An exception from any
                    ' one ends the loop, so the rest keep running and the code continues after the
                    ' warning.
                    If Trim(localProcess.ProcessName).Contains("DRARATIA - Aerobatic Contest Results Organiser") Then localProcess.Kill()
                Next localProcess
            Catch ex As Exception
                MessageBox.Show("DRARATIA can't be closed - please try Help > DRARATIA updates ...", "DRARATIA.exe can't be killed!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End Try
            'if a prior copy of the installer exists then first delete it
            Try
                ' RenameFile throws if the target name already exists, so an earlier copy must be
                ' removed before the rename below.
                If My.Computer.FileSystem.FileExists(LocalDir & "/" & NewVerFileName) Then
                    My.Computer.FileSystem.DeleteFile(LocalDir & "/" & NewVerFileName)
                End If
            Catch ex As Exception
                MessageBox.Show("Can't delete a prior copy of the new installer - please visit" & vbCrLf & _
                                "the DRARATIA website at www.contest-software.example to download a fresh" & vbCrLf & _
                                "copy of the DRARATIA Installer", "Failed to delete ...", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Call Me.Close()
                Exit Sub
            End Try
            'rename the downloaded file in the temp folder
            Try
                ' If the downloaded file is absent, the rename is skipped. The start below then
                ' finds no file, throws, and falls to the desktop fallback.
                If My.Computer.FileSystem.FileExists(LocalDir & "/" & "DRARATIA") Then
                    My.Computer.FileSystem.RenameFile(LocalDir & "/" & "DRARATIA", NewVerFileName)
                End If
            Catch ex As Exception
                MessageBox.Show("Can't update the downloaded filename - please visit" & vbCrLf & _
                                "the DRARATIA website at www.contest-software.example to download" & vbCrLf & _
                                "a fresh copy of the DRARATIA Installer" & vbCrLf & _
                                ex.ToString, "Failed to copy ...", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Call Me.Close()
                Exit Sub
            End Try
            'run the re-named file
            Try
                ' From here the shared NewVerFileName holds the full temp path, which the catch
                ' block uses as its copy source.
                NewVerFileName = LocalDir & "/" & NewVerFileName
                ' Process.Start opens the file through the shell. A refused elevation prompt also
                ' throws, which is why the message mentions a declined installation.
                Process.Start(NewVerFileName)
                Close()
            Catch ex As Exception
                MessageBox.Show("Either you have declined the Windows installation process or" & vbCrLf & _
                                 "it is possible that your computers' security system is" & vbCrLf & _
                                 "preventing auto-run of the Windows DRARATIA installer." & vbCrLf & vbCrLf & _
                                 "Close this box and a copy of the DRARATIA Installer will" & vbCrLf & _
                                 "be placed on your Desktop." & vbCrLf & vbCrLf & _
                                 "Double-click the Installer to re-start the process." & vbCrLf & vbCrLf & _
                                 "If you need further advice then visit the the DRARATIA website at" & vbCrLf & _
                                 "www.contest-software.example and read through 'What to do if you need" & vbCrLf & _
                                 "help with a problem' for advice on updates and re-installations.", "Internal system failure ...", MessageBoxButtons.OK, MessageBoxIcon.Information)
                'copy the file to the desktop 
                Dim userdesktop As String = My.Computer.FileSystem.SpecialDirectories.Desktop
                Dim instCommonName As Integer = LastSlash(NewVerFileName)
                ' Right keeps everything after the first instCommonName characters. For a
                ' 30-character path and a value of 20, the last 10 characters become the desktop
                ' file name.
                Dim newDestination As String = userdesktop & "/" & Microsoft.VisualBasic.Right(NewVerFileName, Len(NewVerFileName) - instCommonName)
                Try
                    ' CopyFile without an overwrite flag throws on an existing target, so an older
                    ' desktop copy is deleted first.
                    If My.Computer.FileSystem.FileExists(newDestination) Then My.Computer.FileSystem.DeleteFile(newDestination)
                    My.Computer.FileSystem.CopyFile(NewVerFileName, newDestination)
                Catch exp As Exception
                    MessageBox.Show("Can't copy the installer to your Desktop - please visit" & vbCrLf & _
                                     "the DRARATIA website at www.contest-software.example to download" & vbCrLf & _
                                     "a fresh copy of the DRARATIA Installer", "Failed to copy ...", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End Try
            End Try
            Call Me.Close()
        End If
    End Sub
End Class
