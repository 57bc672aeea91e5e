<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What every test shares: a fresh working folder (the program roots its files at "c:/aerobatics"
''' under the current directory) and an answerer for the modal dialogs the program shows.
''' </summary>
Public Module TestEnv
    Private ReadOnly BinDir As String = Path.GetDirectoryName(GetType(TestEnv).Assembly.Location)

    ''' <summary>
    ''' Makes a new empty working folder, current for the rest of the test, and drops the forms an
    ''' earlier test left, so the program starts afresh (its main window builds the folders again).
    ''' </summary>
    Public Function NewWorkDir() As String
        Dim MyForms As Object = Project1.My.MyProject.Forms
        For Each Fi In MyForms.GetType().GetFields(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic)
            Dim F As Form = TryCast(Fi.GetValue(MyForms), Form)
            If F Is Nothing Then Continue For
            Try : F.Dispose() : Catch : End Try
            Fi.SetValue(MyForms, Nothing)
        Next
        ' The update check that the main window's start sets off 5 s later runs on a thread of its own,
        ' which a test class ending meanwhile leaves to its domain's unload: aborted inside the FTP
        ' client, it hangs the run. So its timer starts none here; FtpTests starts the check itself.
        Dim Checker = GetType(Project1.Module_ftp).GetField("_Update_Timer1", Reflection.BindingFlags.Static Or Reflection.BindingFlags.NonPublic)
        CType(Checker.GetValue(Nothing), Timer).Stop() : Checker.SetValue(Nothing, New Timer)
        Dim d As String = Path.Combine(Path.GetTempPath(), "aero-test-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(d)
        Environment.CurrentDirectory = d
        Project1.Module_Variables.DirAppc = BinDir
        Return d
    End Function

    ''' <summary>
    ''' Starts a part's program Count times, one after another, on an X server of its own with no other
    ''' client (as xvfb-run gives a program started alone; it resets as its last client leaves). Before
    ''' runs ahead of each start; a start has come up once CameUp holds, and is then ended. Returns the
    ''' starts that came up.
    ''' </summary>
    Public Function StartsThatComeUp(Program As String, Args As String, Count As Integer, Before As Action, CameUp As Func(Of Boolean)) As Integer
        Dim Up As Integer = 0
        Dim X As Process = Process.Start(New ProcessStartInfo("Xvfb", "-displayfd 1 -nolisten tcp") With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True})
        Try
            Dim Si As New ProcessStartInfo(BinDir & "/" & Program, Args) With {.UseShellExecute = False}
            Si.EnvironmentVariables("DISPLAY") = ":" & X.StandardOutput.ReadLine()
            For i = 1 To Count
                Before()
                Using P As Process = Process.Start(Si)
                    Dim StopAt As Date = Now.AddSeconds(20)
                    Do Until CameUp() OrElse P.HasExited OrElse Now > StopAt : Threading.Thread.Sleep(50) : Loop
                    If CameUp() Then Up += 1
                    If Not P.HasExited Then P.Kill()
                    P.WaitForExit()
                End Using
            Next
        Finally
            X.Kill()
        End Try
        Return Up
    End Function

    ''' <summary>
    ''' While it lives, closes every modal dialog that opens with the given result (Frm_MsgBox's
    ''' OK, Yes ...), the one opened last first. Dispose it to stop answering.
    ''' </summary>
    Public Function Answer(result As DialogResult) As IDisposable
        Dim t As New Timer With {.Interval = 150}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).Reverse()
                                   If f.Modal Then f.DialogResult = result : Exit For
                               Next
                           End Sub
        t.Start()
        Return t
    End Function

    ''' <summary>
    ''' Runs Work on a thread of its own, answering its dialogs with OK, and tells whether it ended
    ''' within 20 seconds; one that has not is aborted.
    ''' </summary>
    Public Function EndsInTime(Work As Action) As Boolean
        Dim T As New Threading.Thread(Sub()
                                          Using Answer(DialogResult.OK)
                                              Work()
                                          End Using
                                      End Sub) With {.IsBackground = True}
        T.Start()
        Dim Ended As Boolean = T.Join(20000)
        If Not Ended Then T.Abort()
        Return Ended
    End Function

    ''' <summary>The text (pdftotext with Mode: -layout or -bbox) of the PDF printed since Since that holds Word.</summary>
    Public Function PrintedPdfText(Word As String, Since As Date, Optional Mode As String = "-layout") As String
        Dim Dir = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        For i = 1 To 60
            Threading.Thread.Sleep(500)
            If Not Directory.Exists(Dir) Then Continue For
            For Each f In Directory.GetFiles(Dir, "*.pdf").Where(Function(x) File.GetLastWriteTime(x) >= Since)
                Dim p = Process.Start(New ProcessStartInfo("pdftotext", Mode & " """ & f & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                Dim Txt = p.StandardOutput.ReadToEnd() : p.WaitForExit()
                If Txt.Contains(Word) Then Return Txt.Replace(ChrW(&HFB01), "fi")        ' the "fi" ligature
            Next
        Next
        Return ""
    End Function
End Module
