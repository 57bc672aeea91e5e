' Lets the user pick another contest file and copy chosen judges and assistants from it into the
' contest that is open. On load, a file-explorer dialog supplies the path in CopyString. A .ctx
' file is read whole, and its numbered judge and assistant keys fill two list views; a .ctf file
' only shows a conversion notice and closes the form. Clicks on either list recount the selection,
' switch the buttons on or off, and warn when the totals would pass 48. Import copies the selected
' rows into TxStore1 and TxStore2 and closes with OK set True.
Option Explicit On
Imports System.IO

Public Class Frm_JudgeAsstImport

    Friend CurrContest As String
    Friend ImpContestName As String
    Friend ImpCtfx As String
    Friend JAdat(52) As String
    ''' <summary>
    ''' Four columns (name, nation, member number, chapter) by rows 0 to 48; rows 1 to 48 are used,
    ''' one per judge.
    ''' </summary>
    Friend JudgeExt(3, 48) As String
    Friend AsstsExt(3, 48) As String
    Friend Jdgs As Integer
    Friend Asts As Integer
    ''' <summary>
    ''' Counts already registered, used with Jdgs and Asts to enforce the limit of 48; this form
    ''' reads them but never assigns them.
    ''' </summary>
    Friend JdgsNow As Integer
    Friend AstsNow As Integer

    Friend LV_item As ListViewItem

    ' ***************
    '   ON ENTRY
    ' ***************
    Private Sub Frm_JudgeAsstImport_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Starts both stores empty, so an early close leaves no rows from an earlier import.
        TxStore1 = New String(0, 0) {}
        TxStore2 = New String(0, 0) {}
        LocateForm(Me, Xloc, 250, Yloc, 150)

        CurrContest = Frm_MainForm.TextFilename.Text
        Text = "   Find and Import Judges and Assistants for registration in " & CurrContest
        ImpContestName = "" ' Fname used in ImportJdgAsst.vb in Module_ManageFiles and here.
        OK = True
        Frm_ContestFileExplore.ShowDialog()
        ' OK was set True just before the dialog opened, so False here means the dialog was left
        ' without a file.
        If OK = False Then
            Close()
        Else
            HdrStrip_1.Text = "  Judges and Assistants in: " & CopyString
            Dim ext As String
            Dim j As Integer
            Dim Cat As String

            ' Only the last three characters decide the branch, lowercased; any extension other
            ' than ctx or ctf leaves both lists empty.
            ext = LCase(Strings.Right(CopyString, 3)) ' get the extension
            LstV_JdgList.BeginUpdate()
            LstV_AstList.BeginUpdate()

            If LstV_JdgList.Items.Count > 0 Then ' items remain in the list - so delete them
                ' The count is taken once when the loop starts, and each pass removes whatever is
                ' now first, so the loop empties the list.
                For m = 0 To (LstV_JdgList.Items.Count - 1)
                    LstV_JdgList.Items(0).Remove()
                Next
            End If
            If LstV_AstList.Items.Count > 0 Then ' items remain in the list - so delete them
                For m = 0 To (LstV_AstList.Items.Count - 1)
                    LstV_AstList.Items(0).Remove()
                Next
            End If

            Select Case ext

                Case Is = "ctx"
                    ImpCtfx = File.ReadAllText(CopyString) ' Read the whole file
                    ' Judges are numbered from 1 with two digits, e.g. j = 7 gives keys
                    ' judge07_name1, judge07_nat and so on.
                    j = 1
                    Do
                        Cat = "judge" & j.ToString.PadLeft(2, "0"c) & "_"
                        ext = GetFx(Cat & "name1", ImpCtfx) & " " & GetFx(Cat & "name2", ImpCtfx)
                        ' The scan stops at the first number whose two name parts are both blank;
                        ' numbers after a gap are never read.
                        If Trim(ext) > "" Then
                            LV_item = LstV_JdgList.Items.Add(ext)
                            LV_item.SubItems.Add(GetFx(Cat & "nat", ImpCtfx))
                            LV_item.SubItems.Add(GetFx(Cat & "mem", ImpCtfx))
                            LV_item.SubItems.Add(GetFx(Cat & "chap", ImpCtfx))
                        Else
                            Exit Do
                        End If
                        j += 1
                    Loop

                    j = 1
                    Do
                        Cat = "asst" & j.ToString.PadLeft(2, "0"c) & "_"
                        ext = GetFx(Cat & "name1", ImpCtfx) & " " & GetFx(Cat & "name2", ImpCtfx)
                        If Trim(ext) > "" Then
                            LV_item = LstV_AstList.Items.Add(ext)
                            LV_item.SubItems.Add(GetFx(Cat & "nat", ImpCtfx))
                            LV_item.SubItems.Add(GetFx(Cat & "mem", ImpCtfx))
                            LV_item.SubItems.Add(GetFx(Cat & "chap", ImpCtfx))
                        Else
                            Exit Do
                        End If
                        j += 1
                    Loop

                Case Is = "ctf"

                    Msg_Text = "File conversion to DRARATIA v5 is required ..."
                    Msg_Text &= "¦To retrieve this data you will need to close your v5 contest file"
                    Msg_Text &= "¦then Open the target v4 file to convert it into v5 format. This"
                    Msg_Text &= "¦will be stored in your DRARATIA data file system as a v5 '.ctx' file.¦"
                    Msg_Text &= "¦You can then re-open your contest file and Import the data you"
                    Msg_Text &= "¦require from the newly converted v5 file."
                    Msg_BtnTxt = "O"
                    Msg_BtnDlg = "Y"
                    Msg_Type = "I"
                    ShowMessage(Me)
                    OK = False
                    Close()

            End Select

            ' Runs in both branches; for ctf it follows the Close call.
            LstV_JdgList.EndUpdate()
            LstV_AstList.EndUpdate()
            SelectedItemsCount()
            ' SelectedItemsCount may have just set OK True, so this reset keeps OK False until
            ' Import sets it.
            OK = False ' to catch ESC press
        End If
    End Sub

    '***************
    ' GET DATA
    '***************
    Private Sub GetNewJudgeAsstData(sender As Object, e As EventArgs)
        JudgeExt = New String(3, 48) {}
        AsstsExt = New String(3, 48) {}
        Dim Jdg As Integer = 1

        ' get judge data
        Dim fnum As Integer
        ' Twelve lines of four judges each fill rows 1 to 48 with names and nations; Jdg carries
        ' on from call to call.
        For fnum = 3 To 8
            J_GetFields_1and2(fnum, Jdg)
        Next
        For fnum = 16 To 17
            J_GetFields_1and2(fnum, Jdg)
        Next
        For fnum = 39 To 42
            J_GetFields_1and2(fnum, Jdg)
        Next

        ' Restarts at row 1 so the member and chapter pass lines up with the same judges as the
        ' name pass.
        Jdg = 1
        For fnum = 20 To 27
            J_GetFields_3and4(fnum, Jdg)
        Next
        For fnum = 49 To 52
            J_GetFields_3and4(fnum, Jdg)
        Next

        ' get assistants data
        Dim Ast As Integer = 1

        ' get assistants data
        For fnum = 9 To 13
            A_GetField_1(fnum, Ast)
        Next
        For fnum = 18 To 19
            A_GetField_1(fnum, Ast)
        Next
        For fnum = 43 To 45
            A_GetField_1(fnum, Ast)
        Next

        Ast = 1
        For fnum = 28 To 34
            A_GetFields_3and4(fnum, Ast)
        Next
        For fnum = 46 To 48
            A_GetFields_3and4(fnum, Ast)
        Next
    End Sub

    '***************************
    ' JUDGE PARSING SUBS
    '***************************
    Private Sub J_GetFields_1and2(ByVal Fnum As Integer, ByRef Jdg As Integer)
        ' Any exception, such as a row past 48, ends the current line silently and leaves Jdg
        ' where it stopped.
        Try
            For g = 0 To 3
                ' Each judge block is 23 characters wide: for g = 2 the name is characters 51 to
                ' 70 and the nation 71 to 73.
                JudgeExt(0, Jdg) = Trim(Mid(JAdat(Fnum), 5 + g * 23, 20)) ' names - 2 resides in the same block.
                JudgeExt(1, Jdg) = Trim(Mid(JAdat(Fnum), 25 + g * 23, 3)) ' nations
                Jdg += 1
            Next
        Catch ex As Exception
        End Try
    End Sub
    Private Sub J_GetFields_3and4(ByVal Fnum As Integer, ByRef Jdg As Integer)
        Try
            For g = 0 To 3
                ' Blocks are 14 characters wide: for g = 1 the member number is characters 19 to
                ' 24 and the chapter 25 to 32.
                JudgeExt(2, Jdg) = Trim(Mid(JAdat(Fnum), 5 + g * 14, 6)) ' mem #
                JudgeExt(3, Jdg) = Trim(Mid(JAdat(Fnum), 11 + g * 14, 8)) ' chapter
                Jdg += 1
            Next
        Catch ex As Exception
        End Try
    End Sub

    '***************************
    ' ASSISTANT PARSING SUBS
    '***************************
    Private Sub A_GetField_1(ByVal Fnum As Integer, ByRef Asst As Integer)
        Try
            For g = 0 To 4
                AsstsExt(0, Asst) = Trim(Mid(JAdat(Fnum), 5 + g * 18, 18)) ' names
                ' Row 48 is written and then the loop exits; on the tenth line this stops after g
                ' = 2 with Asst at 48.
                If Asst < 48 Then Asst += 1 Else Exit For
            Next
        Catch ex As Exception
        End Try
    End Sub
    Private Sub A_GetFields_3and4(ByVal Fnum As Integer, ByRef Asst As Integer)
        Try
            Dim Gmax As Integer = 4
            If Fnum = 48 Then Gmax = 2
            For g = 0 To Gmax
                AsstsExt(2, Asst) = Trim(Mid(JAdat(Fnum), 5 + g * 14, 6)) ' mem #
                AsstsExt(3, Asst) = Trim(Mid(JAdat(Fnum), 11 + g * 14, 8)) ' chapter
                Asst += 1
            Next
        Catch ex As Exception
        End Try
    End Sub

    '*********************
    '  LISTVIEW COUNT
    '*********************
    Private Sub SelectedItemsCount() Handles LstV_JdgList.Click, LstV_AstList.Click
        ' Runs on clicks in either list and after load and Clear; it never sets OK back to False.
        Jdgs = 0
        Asts = 0
        For g = 0 To LstV_JdgList.Items.Count - 1
            If LstV_JdgList.Items(g).Selected = True Then
                OK = True
                Jdgs += 1
            End If
        Next
        For g = 0 To LstV_AstList.Items.Count - 1
            If LstV_AstList.Items(g).Selected = True Then
                OK = True
                Asts += 1
            End If
        Next
        If Asts + Jdgs > 0 Then
            Btn_Clear.Enabled = True
            Btn_Import.Enabled = True
        Else
            Btn_Clear.Enabled = False
            Btn_Import.Enabled = False
        End If
        Lab_JdgsSel.Text = "Selected: " & Jdgs
        Lab_AstsSel.Text = "Selected: " & Asts

        ' For example, 40 judges already registered with 10 selected gives 50, and the message
        ' offers 8.
        If JdgsNow + Jdgs > 48 Or Asts + AstsNow > 48 Then
            Msg_Text = "Too many items selected ..."
            Msg_Text &= "¦DRARATIA can register up to 48 Judges and 48 Assistants. The"
            Msg_Text &= "¦maximum you can now add are:"
            Msg_Text &= "¦    " & 48 - JdgsNow & " Judges"
            Msg_Text &= "¦    " & 48 - AstsNow & " Assistants¦ "
            Msg_Text &= "¦Please deselect some items to stay within these maxima."

            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            ShowMessage(Me)
        End If
    End Sub
    Private Sub Btn_Clear_Click(sender As Object, e As EventArgs) Handles Btn_Clear.Click

        ' Restores each list's own background colour, then recounts, which updates the labels to
        ' zero.
        For m = 0 To LstV_JdgList.Items.Count - 1
            LstV_JdgList.Items(m).Selected = False
            LstV_JdgList.Items(m).ForeColor = Color.Black
            LstV_JdgList.Items(m).BackColor = Color.LavenderBlush
        Next
        For m = 0 To LstV_AstList.Items.Count - 1
            LstV_AstList.Items(m).Selected = False
            LstV_AstList.Items(m).ForeColor = Color.Black
            LstV_AstList.Items(m).BackColor = Color.Honeydew
        Next
        Btn_Clear.Enabled = False
        Btn_Import.Enabled = False
        SelectedItemsCount()
    End Sub

    '**********************
    '  INSERT NAMES INTO
    '    OPEN CONTEST
    '**********************

    Private Sub Btn_Import_Click(sender As Object, e As EventArgs) Handles Btn_Import.Click
        ' Rows start at 1, so index 0 is never filled and the size follows the current selection
        ' in each list.
        TxStore1 = New String(3, LstV_JdgList.SelectedItems.Count) {}
        TxStore2 = New String(3, LstV_AstList.SelectedItems.Count) {}
        ' Row k of each store holds the k-th selected item in list order, and columns follow the
        ' subitem order used when loading.
        Dim j As Integer = 0
        Dim a As Integer = 0
        If LstV_JdgList.Items.Count > 0 Then
            For g = 0 To LstV_JdgList.Items.Count - 1
                If LstV_JdgList.Items(g).Selected = True Then
                    j += 1
                    TxStore1(0, j) = LstV_JdgList.Items(g).Text
                    TxStore1(1, j) = LstV_JdgList.Items(g).SubItems(1).Text
                    TxStore1(2, j) = LstV_JdgList.Items(g).SubItems(2).Text
                    TxStore1(3, j) = LstV_JdgList.Items(g).SubItems(3).Text
                End If
            Next
        End If
        If LstV_AstList.Items.Count > 0 Then
            For g = 0 To LstV_AstList.Items.Count - 1
                If LstV_AstList.Items(g).Selected = True Then
                    a += 1
                    TxStore2(0, a) = LstV_AstList.Items(g).Text
                    TxStore2(1, a) = LstV_AstList.Items(g).SubItems(1).Text
                    TxStore2(2, a) = LstV_AstList.Items(g).SubItems(2).Text
                    TxStore2(3, a) = LstV_AstList.Items(g).SubItems(3).Text

                End If
            Next
        End If
        ' The filled stores and OK = True are what the closed form leaves behind.
        OK = True
        Close()
    End Sub
End Class
