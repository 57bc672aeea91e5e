''' <summary>
''' 005_SelneVel, the help window (issue 13): its start builds the menu from the help menu file in
''' the application folder's help/ and goes to the page of the form that called it; the switch to
''' another help folder.
''' </summary>
Public Class HelpTests

    ''' <summary>
    ''' Stands in for the browser engine Mono's WebBrowser lacks here (host's part): records where the
    ''' help window sends it.
    ''' </summary>
    Private Class Engine
        Inherits System.Runtime.Remoting.Proxies.RealProxy
        Public Shared Visited As New List(Of String)
        Public Sub New(t As Type)
            MyBase.New(t)
        End Sub
        Public Overrides Function Invoke(msg As System.Runtime.Remoting.Messaging.IMessage) As System.Runtime.Remoting.Messaging.IMessage
            Dim c = CType(msg, System.Runtime.Remoting.Messaging.IMethodCallMessage)
            Dim m = CType(c.MethodBase, Reflection.MethodInfo)
            Dim r As Object = Nothing
            If m.Name = "get_Navigation" Then
                r = New Engine(m.ReturnType).GetTransparentProxy()
            ElseIf m.Name = "Go" Then
                Visited.Add(CStr(c.Args(0)))
            ElseIf m.ReturnType.IsValueType AndAlso m.ReturnType IsNot GetType(Void) Then
                r = Activator.CreateInstance(m.ReturnType)
            End If
            Return New System.Runtime.Remoting.Messaging.ReturnMessage(r, Nothing, 0, c.LogicalCallContext, c)
        End Function
    End Class

    ''' <summary>The help program's start with the given page name, in a fresh c:/aerobatics.</summary>
    Private Shared Function StartHelp(page As String, Optional otherFolder As String = "") As SelneVel.Frm_HelpSysMain
        NewWorkDir()
        Directory.CreateDirectory("c:/aerobatics/support")
        File.Copy(DirAppc & "/filelocs5.ctx", "c:/aerobatics/filelocs5.ctx")
        If otherFolder > "" Then File.WriteAllText("c:/aerobatics/support/helpsystempath.txt", otherFolder)
        SelneVel.My.MyProject.Forms.Frm_HelpSysMain = Nothing
        SelneVel.My.MyProject.Forms.Frm_HelpMsgBox = Nothing
        Dim Host = GetType(WebBrowserBase).GetField("webHost", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Host.SetValue(SelneVel.My.MyProject.Forms.Frm_HelpSysMain.WebBrowser1, New Engine(Host.FieldType).GetTransparentProxy())
        SelneVel.Module_HelpSys.FormTitle = page
        SelneVel.Module_HelpSys.ShowTargetPage(Nothing, EventArgs.Empty)
        Return SelneVel.My.MyProject.Forms.Frm_HelpSysMain
    End Function

    Private Shared MsgBoxSize As Drawing.Size

    ''' <summary>While it lives, clicks the given button of the help message box, and OK on other dialogs.</summary>
    Private Shared Function Click(button As String) As IDisposable
        Dim t As New Timer With {.Interval = 150}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms
                                   If f.Modal AndAlso TypeOf f Is SelneVel.Frm_HelpMsgBox Then
                                       MsgBoxSize = f.Size
                                       CType(f.Controls.Find(button, True)(0), Button).PerformClick() : Exit For
                                   ElseIf f.Modal Then
                                       f.DialogResult = DialogResult.OK : Exit For
                                   End If
                               Next
                           End Sub
        t.Start()
        Return t
    End Function

    <Fact>
    Public Sub Start_BuildsTheMenuFromTheMenuFileAndGoesToTheCallingFormsPage()
        Dim h = StartHelp("Frm_PilotRegister")
        Assert.Equal({"Help", "Contest", "People", "Sequences", "Marks", "Results", "Web"},
                     h.HelpMenu.Items.Cast(Of ToolStripItem).Select(Function(i) i.Text).ToArray())
        ' filelocs5.ctx had no application line: the help program's own folder is recorded.
        Assert.Contains("<application>" & DirAppc & vbCrLf, File.ReadAllText("c:/aerobatics/filelocs5.ctx"))
        Assert.Equal(DirAppc & "/help/PilotRegister.htm", Engine.Visited.Last())
        Assert.EndsWith("Called by: Frm_PilotRegister", h.Text)
    End Sub

    <Fact>
    Public Sub Start_ComesUpAtEveryStart()
        NewWorkDir()
        Directory.CreateDirectory("c:/aerobatics/support")
        ' Each start records its own folder in a filelocs5.ctx that has no application line.
        Assert.Equal(10, StartsThatComeUp("DRARATIA Help5.exe", "Frm_PilotRegister", 10,
                                          Sub() File.Copy(DirAppc & "/filelocs5.ctx", "c:/aerobatics/filelocs5.ctx", True),
                                          Function() File.ReadAllText("c:/aerobatics/filelocs5.ctx").Contains("<application>")))
    End Sub

    <Fact>
    Public Sub TheHelpPdfItemsHandAnExistingFileToTheOpener()
        Dim Work As String = NewWorkDir()
        ' The opener first on the PATH notes each file it is handed that exists.
        File.WriteAllText(Work & "/xdg-open", "#!/bin/sh" & vbLf & "[ -f ""$1"" ] && echo ""$1"" >> '" & Work & "/opened'" & vbLf)
        Process.Start("chmod", "+x """ & Work & "/xdg-open""").WaitForExit()
        Dim OldPath As String = Environment.GetEnvironmentVariable("PATH")
        Environment.SetEnvironmentVariable("PATH", Work & ":" & OldPath)
        Try
            Using Answer(DialogResult.OK)
                Dim f = Project1.My.MyProject.Forms.Frm_MainForm
                f.Show()
                f.Ctx_AltHelpSystem.PerformClick()
                f.Ctx_DataMap.PerformClick()
                f.GetType().GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, {New KeyEventArgs(Keys.F10 Or Keys.Control Or Keys.Shift)})
                f.Close()
                Project1.My.MyProject.Forms.Frm_FlightSummarySht.Output_PDF.PerformClick()     ' the CIVA sheet beside the flight summaries
            End Using
            Dim StopAt As Date = Now.AddSeconds(10)
            Do Until (File.Exists(Work & "/opened") AndAlso File.ReadAllLines(Work & "/opened").Length = 4) OrElse Now > StopAt
                Threading.Thread.Sleep(50)
            Loop
        Finally
            Environment.SetEnvironmentVariable("PATH", OldPath)
        End Try
        Assert.Equal({DirAppc & "/CIVA Chief Judges Flight Summary Sheet.pdf", DirAppc & "/Ctx File Tokens.pdf", DirAppc & "/Ctx File Tokens.pdf", DirAppc & "/The DRARATIA v5.1 Help System.pdf"},
                     If(File.Exists(Work & "/opened"), File.ReadAllLines(Work & "/opened").OrderBy(Function(l) l).ToArray(), {}))
    End Sub

    <Fact>
    Public Sub Start_APageNameNotInTheMenuGoesToTheIndexOfTheHelpFolderInUse()
        Dim Other As String = Directory.CreateDirectory("other-help").FullName
        StartHelp("Frm_NotInTheMenu", Other)
        Assert.Equal(Other & "/index.htm", Engine.Visited.Last())
    End Sub

    <Fact>
    Public Sub Start_ABlankLineAfterATopTitleInTheMenuFileIsSkipped()
        Dim Other As String = Directory.CreateDirectory(NewWorkDir() & "/blank-line-help").FullName
        File.WriteAllText(Other & "/DRARATIA Help Menu GBR.txt", "<#Help>" & vbCrLf & vbCrLf & "<Help index>" & vbCrLf & "{index.htm}" & vbCrLf & "<#End>" & vbCrLf)
        Dim Items As String() = Nothing
        ' On a thread of its own, so that a menu build that never ends fails the test (the abort
        ' ends in the start's "Help folder lost" box, which OK closes).
        Assert.True(EndsInTime(Sub() Items = StartHelp("index.htm", Other).HelpMenu.Items.Cast(Of ToolStripMenuItem).Select(Function(i) i.Text & ":" & i.DropDownItems.Count).ToArray()))
        Assert.Equal({"Help:1"}, Items)
    End Sub

    <Fact>
    Public Sub Start_AMissingOtherHelpFolderIsReportedAndTheDefaultHelpIsUsed()
        Using Click("Btn_ConNew")
            StartHelp("index.htm", "no-such-folder")
        End Using
        Assert.Equal(New Drawing.Size(520, 240), MsgBoxSize)
        Assert.Equal(DirAppc & "/help/index.htm", Engine.Visited.Last())
    End Sub

    <Fact>
    Public Sub OtherHelpFolder_IsSavedInHelpsystempathAndResetClearsIt()
        Dim h = StartHelp("index.htm")
        Dim Item As ToolStripItem = CType(h.HelpMenu.Items(0), ToolStripMenuItem).DropDownItems("Otherhelpfile")
        Using Click("Btn_ConNew")
            Item.PerformClick()
        End Using
        Assert.Equal(h.DirHelp, File.ReadAllText("c:/aerobatics/support/helpsystempath.txt"))
        Assert.NotEqual(DirAppc & "/help", h.DirHelp)
        Using Click("Btn_DefUK")
            Item.PerformClick()
        End Using
        Assert.False(File.Exists("c:/aerobatics/support/helpsystempath.txt"))
        Assert.Equal(DirAppc & "/help", h.DirHelp)
    End Sub

End Class
