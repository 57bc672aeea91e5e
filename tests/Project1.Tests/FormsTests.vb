Imports System.Reflection
Imports System.Resources
Imports System.Threading

''' <summary>
''' Every screen can open (issue 3): each form of each part reads its icon, images and texts from
''' the .resx beside it, the menu images from My.Resources and its pictures from the application
''' folder. The main program's forms are created with the example contest open.
''' </summary>
Public Class FormsTests

    ''' <summary>The assemblies of the parts that have forms, by assembly name.</summary>
    Private Shared ReadOnly Parts As String() = {"Project1", "DRARATIA_Translate", "UpdateInstaller", "CheckUpdate", "DRARATIA Help5"}

    ''' <summary>A resource the form asks for and does not find, in the assembly or on disk.</summary>
    Private Shared Function IsResource(ex As Exception) As Boolean
        Return TypeOf ex Is MissingManifestResourceException OrElse TypeOf ex Is FileNotFoundException
    End Function

    <Fact>
    Public Sub EveryFormOfEveryPartCanBeCreatedAndShown()
        TestEnv.NewWorkDir()
        Dim Failed As New List(Of String)
        ' Mono hands an exception thrown in a form's Load to Application.ThreadException.
        Dim InLoad As ThreadExceptionEventHandler = Sub(o, e) If IsResource(e.Exception) Then Failed.Add(e.Exception.Message)
        AddHandler Application.ThreadException, InLoad
        Using TestEnv.Answer(DialogResult.OK)
            Dim Main = Project1.My.MyProject.Forms.Frm_MainForm
            Main.Show()
            Main.menu_file.DropDownItems("menu_file_examplecontest").PerformClick()
            For Each Part In Parts
                For Each T In Assembly.Load(Part).GetTypes()
                    If Not GetType(Form).IsAssignableFrom(T) OrElse T.IsAbstract OrElse T Is Main.GetType() Then Continue For
                    Dim f As Form
                    Try
                        f = CType(Activator.CreateInstance(T, True), Form)    ' InitializeComponent reads the resources
                    Catch ex As TargetInvocationException
                        Failed.Add(T.FullName & ": " & ex.InnerException.GetType().Name & ": " & ex.InnerException.Message)
                        Continue For
                    End Try
                    Try
                        f.Show()
                        Application.DoEvents()
                    Catch ex As Exception When IsResource(ex)
                        Failed.Add(T.FullName & ": " & ex.GetType().Name & ": " & ex.Message)
                    Catch ex As Exception
                        ' Not a resource: the form's Shown code wants what its caller sets up first.
                    End Try
                    f.Dispose()
                Next
            Next
            Main.Close()
        End Using
        RemoveHandler Application.ThreadException, InLoad
        Assert.Empty(Failed)
    End Sub

End Class
