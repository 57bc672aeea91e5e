Imports System.Drawing.Printing
Imports System.Linq
Imports System.Reflection
Imports Project1
Imports Project1.Module_CtfToCtx
Imports Project1.Module_Variables

''' <summary>
''' The File and Help menus (issue 6): each job runs from the main window's own menu items and
''' handlers, on the example contest or on a new contest the test makes; the result is checked on
''' disk or on screen.
''' </summary>
Public Class FileHelpTests
    Implements IDisposable

    Private Shared ReadOnly Frms As Project1.My.MyProject.MyForms = Project1.My.MyProject.Forms

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each Left As Form In Application.OpenForms.Cast(Of Form).ToList()
            Left.Dispose()
        Next
    End Sub

    ''' <summary>Starts the main window afresh in a new working folder.</summary>
    Private Shared Function Main() As Frm_MainForm
        For Each Left As Form In Application.OpenForms.Cast(Of Form).ToList()
            Left.Dispose()
        Next
        TestEnv.NewWorkDir()
        Using TestEnv.Answer(DialogResult.OK)
            Frms.Frm_MainForm.Show()
        End Using
        Return Frms.Frm_MainForm
    End Function

    Private Shared Function Item(Name As String) As ToolStripItem
        Dim Tops = Frms.Frm_MainForm.MainMenu1.Items.OfType(Of ToolStripMenuItem)
        Return Tops.SelectMany(Function(t) t.DropDownItems.Cast(Of ToolStripItem)).Concat(
            Frms.Frm_MainForm.ContextMenuStrip1.Items.Cast(Of ToolStripItem)).First(Function(i) i.Name = Name)
    End Function

    ''' <summary>
    ''' While it lives, answers each modal dialog as it opens: Act may fill it and return True; else
    ''' a file dialog gets FilePath typed and confirmed, and any other form gets the Result.
    ''' </summary>
    Private Shared Function Drive(Result As DialogResult, Optional FilePath As String = "",
                                  Optional Act As Func(Of Form, Boolean) = Nothing) As IDisposable
        Dim t As New Timer With {.Interval = 150}
        AddHandler t.Tick, Sub()
                               Dim f As Form = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(x) x.Modal)
                               If f Is Nothing OrElse f.Tag Is "driven" Then Exit Sub
                               f.Tag = "driven" : Console.WriteLine("DRIVE " & f.GetType().Name & " " & f.Text)
                               If Act IsNot Nothing AndAlso Act(f) Then Exit Sub
                               If f.GetType().Name = "DialogForm" AndAlso (f.Text = "Save As" Or f.Text = "Open") Then
                                   Dim Ctl = AllControls(f)
                                   Ctl.OfType(Of ComboBox).First(Function(c) c.Visible AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = FilePath
                                   Ctl.OfType(Of Button).First(Function(b) b.Text.Replace("&", "") = "Save" Or b.Text.Replace("&", "") = "Open").PerformClick()
                               Else
                                   f.DialogResult = Result
                               End If
                           End Sub
        t.Start()
        Return t
    End Function

    Private Shared Function AllControls(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(AllControls(x)))
    End Function

    ''' <summary>File > New: fills the new-contest form, saves it under the name given, closes the settings.</summary>
    Private Shared Function NewContest(Name As String) As String
        Dim Target As String = Path.GetFullPath("c:/aerobatics/datax/" & Name & ".ctx").Replace("\", "/")
        Using Drive(DialogResult.Yes, Target, Function(f)
                                                  Dim n = TryCast(f, Frm_ContestFileNew)
                                                  If n Is Nothing Then Return False
                                                  f.BeginInvoke(Sub()
                                                                    n.TextEventName.Text = Name
                                                                    n.TextAirfield.Text = "New Field"
                                                                    n.TextMainTrophy.Text = "Cup"
                                                                    n.TextDateRange.Text = "1-2 May"
                                                                    n.TextClubName.Text = "Club"
                                                                    n.TextSponsors.Text = "None"
                                                                    n.Txt_CDnameFirst.Text = "Cath"
                                                                    n.Txt_CDnameLast.Text = "Dee"
                                                                    n.Txt_SDnameFirst.Text = "Sam"
                                                                    n.Txt_SDemail.Text = "sam@example.org"
                                                                    n.ComboTeamCD.SelectedIndex = 1
                                                                    n.BTN_SaveClose.PerformClick()
                                                                End Sub)
                                                  Return True
                                              End Function)
            Item("menu_filehandler").PerformClick()
        End Using
        Return Target
    End Function

    <Fact>
    Public Sub NewContestWritesTheTagsFlagsAndSupportText()
        Dim f = Main()
        Dim Ctx As String = NewContest("Spring Open")
        Dim Text As String = File.ReadAllText(Ctx)
        For Each Tag In {"<admin_title>Spring Open", "<admin_place>New Field", "<officer_cdname1>Cath", "<officer_sdname1>Sam", "<data>",
                         "<fps1_", "<level_01>", "<team_01>"}
            Assert.Contains(Tag, Text)
        Next
        Assert.Equal("Spring Open", f.TextEventName.Text)
        Assert.StartsWith(Ctx, File.ReadAllText(DirSupp & "/recentfiles.txt"))
    End Sub

End Class
