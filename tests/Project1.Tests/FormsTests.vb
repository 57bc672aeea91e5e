Imports System.Reflection

''' <summary>
''' Every screen can open (issue 3): each form of each part reads its icon, images and texts from
''' the .resx beside it and the menu images from My.Resources. The main program's forms are
''' created with the example contest open, as the menus open them.
''' </summary>
Public Class FormsTests

    ''' <summary>The assemblies of the parts that have forms, by assembly name.</summary>
    Private Shared ReadOnly Parts As String() = {"Project1", "DRARATIA_Translate", "UpdateInstaller", "CheckUpdate", "DRARATIA Help5"}

    <Fact>
    Public Sub EveryFormOfEveryPartCanBeCreatedAndShown()
        TestEnv.NewWorkDir()
        Dim Failed As New List(Of String)
        Using TestEnv.Answer(DialogResult.OK)
            Dim Main = Project1.My.MyProject.Forms.Frm_MainForm
            Main.Show()
            Main.menu_file.DropDownItems("menu_file_examplecontest").PerformClick()
            For Each Part In Parts
                For Each T In Assembly.Load(Part).GetTypes()
                    If Not GetType(Form).IsAssignableFrom(T) OrElse T.IsAbstract OrElse T Is Main.GetType() Then Continue For
                    Try
                        Using f As Form = CType(Activator.CreateInstance(T, True), Form)
                            f.Show()
                            Application.DoEvents()
                        End Using
                    Catch ex As Exception
                        Dim Inner As Exception = ex
                        If TypeOf Inner Is TargetInvocationException Then Inner = Inner.InnerException
                        Failed.Add(T.FullName & ": " & Inner.GetType().Name & ": " & Inner.Message)
                    End Try
                Next
            Next
            Main.Close()
        End Using
        Assert.Empty(Failed)
    End Sub

End Class
