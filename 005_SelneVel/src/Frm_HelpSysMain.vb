' A help window that finds its help and support folders from a locations file and can switch to an
' alternate help folder named in helpsystempath.txt. BuildHelpMenu parses a menu text file into
' the menu strip and into Mpages, a flat list of page names. Menu clicks load a page into
' WebBrowser1. ShowHelpPage maps the calling form's title, FormTitle, to the nearest page listed
' before it in Mpages. Otherhelpfile_Click sets or clears the alternate folder through
' Frm_HelpMsgBox and then rebuilds the menu.
Imports System.IO

Public Class Frm_HelpSysMain

    Inherits Form

    ''' <summary>
    ''' This is the primary screen's working area, used to cap the window height and to right-align
    ''' the window.
    ''' </summary>
    Friend LCD As Rectangle = System.Windows.Forms.Screen.PrimaryScreen.WorkingArea
    Friend DirHelp, DirSupp As String
    Friend MenuFilePath As String
    ''' <summary>
    ''' Page file names in menu-file order: each "{page}" entry, followed by any "[name]" entries
    ''' listed under it. ShowHelpPage searches this list.
    ''' </summary>
    Friend Mpages() As String
    ''' <summary>
    ''' This is set once a build finishes, so a later Load run skips rebuilding the menu.
    ''' </summary>
    Friend MenuDone As Boolean = False

    Friend FntRefSansSerif08r As New Font("MS Reference Sans Serif", 8.25!,
        FontStyle.Regular, GraphicsUnit.Point)


    Private Sub Frm_HelpSysMain_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' The height is capped at the working area less 30; for example, a working area 1040 high
        ' gives 1010 instead of 1100. The window then sits 5 pixels from the right edge and 10
        ' from the top.
        Dim LCDHt As Integer = LCD.Height - 30
        Dim WebB As New WebBrowser
        Me.Height = 1100
        If Me.Height > LCDHt Then Me.Height = LCDHt
        Me.SetDesktopLocation(LCD.Width - Me.Width - 5, 10)

        If MenuDone = False Then Call BuildHelpMenu(sender, e)
        Me.Show()

    End Sub

    Private Sub Frm_HelpSysMain_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        ' The browser follows the form height and stays 55 pixels shorter.
        WebBrowser1.Height = Me.Height - 55
    End Sub

    ''' <summary>
    ''' The menu file is read line by line. "&lt;#Title&gt;" starts a top menu, "&lt;separator&gt;"
    ''' adds a divider, and "&lt;Caption&gt;" followed by "{page}" adds an item. Any "[name]" lines
    ''' after it only add aliases to Mpages. "&lt;#End&gt;" stops parsing.
    ''' </summary>
    Private Sub BuildHelpMenu(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim CFile, MenuItem, EachHelpFile, TopName, HFolderText As String
        Dim LFntS, LFntE, MenuTopCount, MenuDpCount, PgCount As Integer
        Dim Line1 As String

        CFile = "c:/aerobatics/filelocs5.ctx"
        Line1 = File.ReadAllText(CFile)
        ' If the locations file has no application line, this program's own folder (the application
        ' folder it is installed in) is appended so that later runs find it.
        If InStr(Line1, "<application>") = 0 Then
            Try
                CFile = My.Application.Info.DirectoryPath
                Line1 &= "<application>" & CFile & vbCrLf
                File.WriteAllText("c:/aerobatics/filelocs5.ctx", Line1)
            Catch ex As Exception
                ' If the locations file can't be updated, the form closes and no menu is built.
                MsgBox("DRARATIA Help System problem ...", MsgBoxStyle.OkOnly, "Can't locate the DRARATIA application!" & vbCrLf &
                    "Please re-install DRARATIA and try again")
                Me.Close()
                Exit Sub
            End Try
        End If

        LFntS = InStr(Line1, "<application>")
        LFntE = InStr(LFntS, Line1, vbCrLf)
        ' 13 is the length of "<application>", so "<application>C:/App" followed by CRLF gives
        ' "C:/App/help". The path must end with CRLF.
        DirHelp = Mid(Line1, LFntS + 13, LFntE - LFntS - 13) & "/help"

        ' 9 is the length of "<support>". The support path runs up to the next CRLF.
        LFntS = InStr(Line1, "<support>") + 9
        LFntE = InStr(LFntS, Line1, vbCrLf)
        DirSupp = Mid(Line1, LFntS, LFntE - LFntS)

        ' This is set before any override of DirHelp. If no "DRARATIA Help Menu" file exists in an
        ' alternate folder, the menu still comes from the default folder.
        MenuFilePath = DirHelp & "/DRARATIA Help Menu GBR.txt"
        ' The whole text of helpsystempath.txt is taken as a folder path. It replaces DirHelp only
        ' if that folder exists; otherwise a notice explains that the default folder stays in use.
        If My.Computer.FileSystem.FileExists(DirSupp & "/helpsystempath.txt") Then
            CFile = File.ReadAllText(DirSupp & "/helpsystempath.txt")
            If My.Computer.FileSystem.DirectoryExists(CFile) Then
                DirHelp = CFile
            Else
                ' Hiding two buttons leaves Btn_ConNew as the only way to dismiss the notice.
                ' BtnClick is not read afterwards here.
                Frm_HelpMsgBox.Btn_DefUK.Visible = False
                Frm_HelpMsgBox.Btn_Abort.Visible = False
                Frm_HelpMsgBox.Lab_MsgText.Text =
                    "You don't have a Help folder installed at" & vbCrLf & vbCrLf &
                    CFile & vbCrLf & vbCrLf &
                    "so DRARATIA's default English language Help resource will be used."
                Frm_HelpMsgBox.MyHt = 240
                Frm_HelpMsgBox.MyWd = 520
                Frm_HelpMsgBox.ShowDialog()
            End If
        End If

        ' The first file in DirHelp whose bare name starts with "DRARATIA Help Menu" becomes the
        ' menu file. If none matches, the default path set above is kept.
        For Each EachHelpFile In My.Computer.FileSystem.GetFiles(DirHelp)
            LFntS = LastSlash(EachHelpFile)
            HFolderText = Microsoft.VisualBasic.Right(EachHelpFile, Len(EachHelpFile) - LFntS)
            If HFolderText.StartsWith("DRARATIA Help Menu") Then
                MenuFilePath = EachHelpFile
                Exit For
            End If
        Next

        CFile = File.ReadAllText(MenuFilePath)

        MenuTopCount = 0
        MenuDpCount = 0
        TopName = ""
        ' There are 201 slots, so the menu file can list at most 201 page and alias names. The
        ' array is trimmed after parsing.
        ReDim Mpages(200)
        PgCount = 0

        HelpMenu.Items.Clear()

        ' Chr(60) & Chr(35) is "<#", so parsing begins at the first top heading and any earlier
        ' text is ignored.
        LFntS = InStr(CFile, Chr(60) & Chr(35))
        LFntE = InStr(LFntS, CFile, vbCrLf)
        ' Each pass handles the line in MenuItem. The branches advance LFntS and LFntE through
        ' GetNextMenuItem. A line that matches no branch ends this pass unchanged and is handled
        ' again on the next pass.
        Do
            MenuItem = Mid(CFile, LFntS, LFntE - LFntS)

            If MenuItem = "<#End>" Then Exit Do

            If MenuItem.StartsWith("<#") Then
                Dim MenuBarItem As New ToolStripMenuItem
                MenuItem = MenuItem.Replace("<#", "")
                MenuItem = MenuItem.Replace(">", "")
                MenuTopCount += 1
                MenuDpCount = 0
                ' Top items are named mtop01, mtop02 and so on, so later separators and items can
                ' find the current top menu through TopName.
                TopName = "mtop" & CStr(MenuTopCount).PadLeft(2, "0"c)
                MenuBarItem.Name = TopName
                MenuBarItem.Text = MenuItem
                MenuBarItem.ForeColor = Color.Navy
                MenuBarItem.BackColor = Color.White
                Me.HelpMenu.Items.Add(MenuBarItem)
                Call GetNextMenuItem(CFile, LFntS, LFntE, MenuItem)
            ElseIf MenuItem = "<separator>" Then
                For Each Lbl As ToolStripMenuItem In Me.HelpMenu.Items
                    If Lbl.Name = TopName Then
                        Lbl.DropDownItems.Add("-")
                        Exit For
                    End If
                Next
                MenuDpCount += 1
                Call GetNextMenuItem(CFile, LFntS, LFntE, MenuItem)
            ElseIf MenuItem.StartsWith("<") Then
                Dim MenuSubItem As New ToolStripMenuItem
                MenuItem = MenuItem.Replace("<", "")
                MenuItem = MenuItem.Replace(">", "")
                MenuSubItem.Text = MenuItem
                MenuSubItem.ForeColor = Color.DarkBlue
                MenuSubItem.BackColor = Color.White
                MenuSubItem.DisplayStyle = ToolStripItemDisplayStyle.Text
                MenuSubItem.Font = FntRefSansSerif08r
                Call GetNextMenuItem(CFile, LFntS, LFntE, MenuItem)
                ' A caption not followed by "{page}" is dropped. The line just read is then parsed
                ' on the next pass.
                If MenuItem.StartsWith("{") Then
                    MenuItem = MenuItem.Replace("{", "")
                    MenuItem = MenuItem.Replace("}", "")
                    Mpages(PgCount) = MenuItem
                    ' The page file name is kept as the item's Name, and OpenThisPage navigates
                    ' with it.
                    MenuSubItem.Name = MenuItem
                    PgCount += 1
                    For Each Lbl As ToolStripMenuItem In Me.HelpMenu.Items
                        If Lbl.Name = TopName Then
                            Lbl.DropDownItems.Add(MenuSubItem)
                            If MenuItem = "Otherhelpfile" Then
                                AddHandler MenuSubItem.Click, AddressOf Otherhelpfile_Click
                            Else
                                AddHandler MenuSubItem.Click, AddressOf OpenThisPage
                            End If

                            Exit For
                        End If
                    Next
                    MenuDpCount += 1
                    Call GetNextMenuItem(CFile, LFntS, LFntE, MenuItem)
                    ' Example: "{a.htm}" followed by "[Frm_X]" adds "a.htm" and then "Frm_X" to
                    ' Mpages. ShowHelpPage can then map Frm_X back to a.htm. The first non-"["
                    ' line after the aliases is parsed on the next outer pass.
                    If MenuItem.StartsWith("[") Then
                        Do
                            MenuItem = MenuItem.Replace("[", "")
                            MenuItem = MenuItem.Replace("]", "")
                            Mpages(PgCount) = MenuItem
                            PgCount += 1
                            Call GetNextMenuItem(CFile, LFntS, LFntE, MenuItem)
                        Loop While MenuItem.StartsWith("[")
                    End If
                End If
            End If

        Loop

        ' With no pages, PgCount - 1 is -1 and the array becomes empty.
        ReDim Preserve Mpages(PgCount - 1)

        ' The start page comes from DirHelp, which may be the alternate folder.
        WebBrowser1.Navigate(DirHelp & "/index.htm")
        MenuDone = True

    End Sub

    ''' <summary>
    ''' This advances to the next non-empty line. p1 = p2 + 2 steps over the CRLF, and blank lines
    ''' loop again. The results come back to the caller through ByRef, so every line read, including
    ''' the last, must end with CRLF.
    ''' </summary>
    Private Sub GetNextMenuItem(ByVal HelpFileData As String,
       ByRef p1 As Integer, ByRef p2 As Integer, ByRef mtext As String)

        Do
            p1 = p2 + 2
            p2 = InStr(p1, HelpFileData, vbCrLf)
            mtext = Mid(HelpFileData, p1, p2 - p1)
        Loop While mtext = ""

    End Sub


    Private Sub OpenThisPage(sender As Object, e As EventArgs)

        ' The Name was set to the page file name while the menu was built.
        Dim PageTitle As String = CType(sender, ToolStripItem).Name
        Me.Text = "  The DRARATIA Help System"
        WebBrowser1.Navigate(DirHelp & "/" & PageTitle)

    End Sub

    Public Sub ShowHelpPage(sender As Object, e As EventArgs)

        Dim PageTitle As String
        ' CallingForm is a new instance and is not yet visible, so the load routine runs on each
        ' call. MenuDone keeps the menu from being rebuilt.
        Dim CallingForm As Form = New Frm_HelpSysMain

        If CallingForm.Visible = False Then
            Call Frm_HelpSysMain_Load(sender, e)
        End If

        ' FormTitle is shown in the caption and is also the key searched in Mpages.
        Me.Text = "  The DRARATIA Help System" & Space(50) & "Called by: " & FormTitle

        PageTitle = ""
        ' The search walks back to the nearest name that does not start with "Frm_". With
        ' {"a.htm","b.htm","Frm_X","Frm_Y"}, "Frm_Y" gives "b.htm". Reaching index 0 gives
        ' "index.htm", not Mpages(0). A name not in the menu (IndexOf gives -1) gives "index.htm" too.
        Dim Pindex As Integer = System.Array.IndexOf(Mpages, FormTitle)
        If Pindex <= 0 Then
            PageTitle = "index.htm"
        Else
            Do
                Pindex -= 1
                ' Continue Do jumps to the Loop While test. "index.htm" doesn't start with "Frm_",
                ' so the search stops there.
                If Pindex = 0 Then
                    PageTitle = "index.htm"
                    Continue Do
                Else
                    PageTitle = Mpages(Pindex)
                End If
            Loop While PageTitle.StartsWith("Frm_")
        End If

        ' An empty entry in Mpages leaves PageTitle empty, which falls back to the start page.
        If PageTitle = "" Then
            WebBrowser1.Navigate(DirHelp & "/index.htm")
        Else
            WebBrowser1.Navigate(DirHelp & "/" & PageTitle)
        End If


    End Sub

    Private Sub Otherhelpfile_Click(sender As Object, e As EventArgs)
        ' Both buttons are made visible again because the missing-folder notice in BuildHelpMenu
        ' hides them.
        Frm_HelpMsgBox.Btn_DefUK.Visible = True
        Frm_HelpMsgBox.Btn_Abort.Visible = True
        Frm_HelpMsgBox.Text = "  Use an alternative DRARATIA Help system ..."
        Frm_HelpMsgBox.Lab_MsgText.Text =
            "You can switch to a different language DRARATIA Help system if you have obtained" & vbCrLf &
            "this from a dedicated supplier." & vbCrLf & vbCrLf &
            "DRARATIA Help systems comprise about 190 files which you must pre-load into a" & vbCrLf &
            "fixed location in your computer." & vbCrLf & vbCrLf &
            "If you have already done this then click the 'Set to alternate Help' button below." & vbCrLf &
            "This will open a folder selection form - navigate to and set the folder" & vbCrLf &
            "where your alternate Help files are stored."

        Frm_HelpMsgBox.MyHt = 240
        Frm_HelpMsgBox.MyWd = 520
        ' Pan_Base is placed 170 pixels down inside the 240-pixel-high box.
        Frm_HelpMsgBox.Pan_Base.Location = New Point(0, 170)
        Frm_HelpMsgBox.ShowDialog()

        ' BtnClick is set by the box's buttons. If the box is closed from its title bar, BtnClick
        ' keeps whatever value it held before.
        Select Case BtnClick
            Case 1
                Dim VFolder As New FolderBrowserDialog
                VFolder.SelectedPath =
                    My.Computer.FileSystem.SpecialDirectories.MyDocuments
                If VFolder.ShowDialog() = DialogResult.OK Then
                    DirHelp = VFolder.SelectedPath
                    ' Only this file carries the choice forward, because BuildHelpMenu re-derives
                    ' DirHelp from the files on disk.
                    File.WriteAllText(DirSupp & "/helpsystempath.txt", DirHelp)
                End If
            Case 2
                Try
                    ' A failed delete, such as when no alternate folder is set, is ignored and the
                    ' rebuild still runs.
                    My.Computer.FileSystem.DeleteFile(DirSupp & "/helpsystempath.txt")
                Catch ex As Exception

                End Try
        End Select

        ' The menu is rebuilt for every choice, including 3, from whatever the locations and path
        ' files now hold.
        Call BuildHelpMenu(sender, e)

    End Sub

End Class
