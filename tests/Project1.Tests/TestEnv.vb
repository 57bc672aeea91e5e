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
        Dim d As String = Path.Combine(Path.GetTempPath(), "aero-test-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(d)
        Environment.CurrentDirectory = d
        Project1.Module_Variables.DirAppc = BinDir
        Return d
    End Function

    ''' <summary>
    ''' While it lives, closes every modal dialog that opens with the given result (Frm_MsgBox's
    ''' OK, Yes ...). Dispose it to stop answering.
    ''' </summary>
    Public Function Answer(result As DialogResult) As IDisposable
        Dim t As New Timer With {.Interval = 150}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms
                                   If f.Modal Then f.DialogResult = result : Exit For
                               Next
                           End Sub
        t.Start()
        Return t
    End Function
End Module
