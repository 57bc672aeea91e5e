''' <summary>
''' 003_UpdateInstaller and 006_DRARATIArestart doing their jobs (004's update form runs inside
''' 001 and is tested in FtpTests).
''' </summary>
Public Class UpdatePartsTests

    <Fact>
    Public Sub Installer_RenamesTheDownloadAndHandsItOn()
        NewWorkDir()
        ' The download is a file named DRARATIA in the temp folder, and the installer must rename
        ' it to the name held in NewVerFileName.
        Dim download As String = Path.Combine(Path.GetTempPath(), "DRARATIA")
        Dim installer As String = Path.Combine(Path.GetTempPath(), "DRARATIA_30-11-29_install.exe")
        ' Any installer left by an earlier run is removed first, so the content check sees this
        ' run's rename.
        File.Delete(installer)
        File.WriteAllText(download, "new build")
        ' What its start takes from the command line.
        GetType(UpdateInstaller.Frm_GetNewDraratiaBuild).Assembly.GetType("UpdateInstaller.Module1").GetField("NewVerFileName").SetValue(Nothing, "DRARATIA_30-11-29_install.exe")
        Using Answer(DialogResult.OK)
            Dim f As New UpdateInstaller.Frm_GetNewDraratiaBuild
            f.Show()
        End Using
        Assert.False(File.Exists(download))
        Assert.Equal("new build", File.ReadAllText(installer))
    End Sub

    <Fact>
    Public Sub Restart_StartsTheProgramNamedOnItsCommandLine()
        Dim work As String = NewWorkDir()
        Dim program As String = Path.Combine(work, "program.sh")
        ' The script only touches a "started" file, so its run can be seen without any window.
        File.WriteAllText(program, "#!/bin/sh" & vbLf & "touch '" & work & "/started'" & vbLf)
        Process.Start("chmod", "+x """ & program & """").WaitForExit()
        ' DRARATIArestart.exe is looked for beside the test assembly. CodeBase gives that location
        ' as a URI, which is turned into a local path.
        Dim restart As String = Path.Combine(Path.GetDirectoryName(New Uri(GetType(UpdatePartsTests).Assembly.CodeBase).LocalPath), "DRARATIArestart.exe")
        Process.Start(New ProcessStartInfo(restart, """" & program & """") With {.UseShellExecute = False}).WaitForExit(20000)
        Dim stopAt As Date = Now.AddSeconds(10)
        ' The started program may still be running after the restart tool exits, so the marker
        ' file is polled for up to 10 s.
        Do Until File.Exists(work & "/started") OrElse Now > stopAt : Threading.Thread.Sleep(50) : Loop
        Assert.True(File.Exists(work & "/started"))
    End Sub
End Class
