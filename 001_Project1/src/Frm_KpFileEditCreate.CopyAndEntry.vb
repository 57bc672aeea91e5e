Partial Public Class Frm_KpFileEditCreate
    Inherits System.Windows.Forms.Form

    Friend DataSetCopy As String
    '___________________________________

    Private Sub RebuildDataSetCopy(sender As Object, e As EventArgs) Handles Menu_CopyKsAndPs.Click
        ' OK only becomes True once every check has passed and the whole block is built. Any early
        ' exit leaves it False and DataSetCopy incomplete.
        OK = False
        ' The last two characters of the label give the 1-based set number, so a label ending "03"
        ' selects combo item 2.
        Dim SetNum As Integer = Val(Microsoft.VisualBasic.Right(Lab_SetNumber.Text, 2))
        Dim MaxSet As Integer = Combo_DataSets.Items.Count
        'start by adding the standard datablock header ...
        DataSetCopy = "<title>" & Combo_DataSets.Items(SetNum - 1).ToString & vbCrLf

        'add the Known KP facts based on the active radio button selection...
        '....only one of these two radio buttons will be selected
        DataSetCopy &= "<knownkfacts>"
        Dim FkfTx1 As TextBox, FcodeData As String
        If Rad_Known.Checked = True Then
            'gather the right number of current known facts
            'only concerned with the k-factors, not the figure scores
            'ignore blank lines after first empty t-box is found
            For SetNum = 1 To 20
                ' The Known loop stops at the first empty box, so any values after a gap are not
                ' written.
                FkfTx1 = Pan_Kf.Controls("Txt_Kf" & Format(SetNum, "00"))
                If FkfTx1.Text > "" Then
                    Flab = Pan_Kf.Controls("Lab_Fcode" & Format(SetNum, "00"))
                    FcodeData = Flab.Text
                    If FkfTx1.Text > "" And Flab.Text > "" Then
                        Msg_Text = "Wrong setting ...¦"
                        Msg_Text &= "You have 'Known' sequence selected but"
                        Msg_Text &= "¦Figure " & SetNum & " has a code letter set!¦"
                        Msg_Text &= "¦Change the sequence type and try again?"
                        Msg_BtnTxt = "O"
                        Msg_BtnDlg = "Y"
                        Msg_Type = "E"
                        'msgbox warns user of their mixed-up setup ...
                        ShowMessage(Me)
                        Exit Sub
                    End If
                    ' Each Known k-factor is right-aligned in a fixed 3-character field, so "25"
                    ' becomes " 25". The paste code reads this block back in 3-character slices,
                    ' so values must stay within 3 characters.
                    DataSetCopy &= Trim(FkfTx1.Text).PadLeft(3)
                Else
                    Exit For
                End If
            Next
        End If
        DataSetCopy &= vbCrLf
        'or next, add the Free Known KP facts based on the active radio button selection...
        '....only one of these two radio buttons will be selected

        FcodeData = ""
        DataSetCopy &= "<fknwnkfacts>"
        If Rad_FreeKnown.Checked = True Then
            'gather the right number of current known facts
            'only concerned with the k-factors and code letters, not the figure scores
            'no need to ignore blank lines after first empty t-box is found
            For SetNum = 1 To 20
                FkfTx1 = Pan_Kf.Controls("Txt_Kf" & Format(SetNum, "00"))
                Flab = Pan_Kf.Controls("Lab_Fcode" & Format(SetNum, "00"))
                ' Controls(name) returns Nothing when no label has that name, so reading Text
                ' throws and the loop ends there.
                Try   'test for no Fcode label control with number equal to SetNum and exit if not exists
                    FcodeData = Flab.Text
                Catch ex As Exception
                    Exit For
                    'no more labels with Fcodes exist so exit...not allowed in a file anyway
                End Try
                If FcodeData = "Free" Then
                    ' "Free" is stored as the single letter "F" so the entry stays 4 characters
                    ' wide.
                    FcodeData = "F"
                Else

                End If
                If FkfTx1.Text > "" And FcodeData = "" Then
                    Msg_Text = "Data missing ...¦"
                    Msg_Text &= "The Free Known sequence type is selected"
                    Msg_Text &= "¦but Figure " & SetNum & " has no code letter set!¦"
                    Msg_Text &= "¦Change the sequence type and try again?"
                    Msg_BtnTxt = "O"
                    Msg_BtnDlg = "Y"
                    Msg_Type = "E"
                    'msgbox warns user of their mixed-up setup ...
                    ShowMessage(Me)
                    Exit Sub
                End If

                Tx = FkfTx1.Text
                ' A blank figure writes nothing, so figures after a gap move up one slot when the
                ' block is read back by position.
                If Trim(Tx) > "" Then
                    ' Each Free Known figure takes 4 characters: the value padded to 3 plus one
                    ' code letter, so "25" with "A" gives "25 A". The paste code relies on this
                    ' 4-character stride.
                    DataSetCopy &= Tx.PadRight(3) & FcodeData
                End If
            Next
        End If
        DataSetCopy &= vbCrLf

        '<oak1active>A
        '<oak1title>Oak 01
        '<oak1value>01
        'repeat process for all three Known Facts needed ...
        Dim CBox1 As CheckBox, TBox1 As TextBox, TBox2 As TextBox
        For SetNum = 1 To 3
            ' Optional-item check boxes use an unpadded number ("Chk_OK1"), while the text boxes
            ' are zero-padded ("Txt_Ot01").
            CBox1 = Pan_Ok.Controls("Chk_OK" & SetNum)
            TBox1 = Pan_Ok.Controls("Txt_Ot" & Format(SetNum, "00"))
            TBox2 = Pan_Ok.Controls("Txt_OK" & Format(SetNum, "00"))
            ' Optional-item tags use an unpadded number ("<oak1active>"), while penalty tags below
            ' are zero-padded ("<pen01active>").
            DataSetCopy &= "<oak" & SetNum & "active>"
            If CBox1.Checked Then
                DataSetCopy &= "A" & vbCrLf
            Else
                DataSetCopy &= "N" & vbCrLf
            End If
            DataSetCopy &= "<oak" & SetNum & "title>" & Trim(TBox1.Text) & vbCrLf
            DataSetCopy &= "<oak" & SetNum & "value>" & Trim(TBox2.Text) & vbCrLf

            '<oak3active>A
            '<oak3title>Oak 03
            '<oak3value>03
        Next
        'repeat process for all Penalties from 01 through to 08 ...
        For SetNum = 1 To 8
            CBox1 = Pan_Pe.Controls("Chk_Pn" & Format(SetNum, "00"))
            TBox1 = Pan_Pe.Controls("Txt_Pn" & Format(SetNum, "00"))
            TBox2 = Pan_Pe.Controls("Txt_Va" & Format(SetNum, "00"))
            DataSetCopy &= "<pen" & Format(SetNum, "00") & "active>"
            If CBox1.Checked Then
                DataSetCopy &= "A" & vbCrLf
            Else
                DataSetCopy &= "N" & vbCrLf
            End If
            DataSetCopy &= "<pen" & Format(SetNum, "00") & "title>" & Trim(TBox1.Text) & vbCrLf
            DataSetCopy &= "<pen" & Format(SetNum, "00") & "value>" & Trim(TBox2.Text) & vbCrLf
        Next
        'and do Penalty 9 with the two t-boxes .. first build values for the 2 entries 
        CBox1 = Pan_Pe.Controls("Chk_Pn09")
        TBox1 = Pan_Pe.Controls("Txt_Pn09")
        ' For penalty 9, Txt_Va11 is the rate, Txt_Va15/Txt_Va09 are the minimum's minutes/seconds
        ' and Txt_Va16/Txt_Va10 the maximum's.
        Dim VaTx1 As TextBox = Pan_Pe.Controls("Txt_Va11")
        Dim VaTx2 As TextBox = Pan_Pe.Controls("Txt_Va15")
        Dim VaTx3 As TextBox = Pan_Pe.Controls("Txt_Va09")
        Dim VaTx4 As TextBox = Pan_Pe.Controls("Txt_Va16")
        Dim VaTx5 As TextBox = Pan_Pe.Controls("Txt_Va10")
        'start by checking for sensible values in text boxes before saving
        'as these figure scores are requiring  a minute/sec time pairs
        'unless task is shortened to require just one score per figure!!
        If CBox1.Checked = True Then
            'only bother with text box checking if checkbox is checked
            'time pairs cannot be less than 00.00 and cannot exceed 59.59 ...
            If VaTx2.Text < "0" Or Val(VaTx3.Text) > 59 _
                Or VaTx4.Text < "0" Or Val(VaTx5.Text) > 59 Then

                Msg_Text = "Check ...¦"
                Msg_Text &= "Penalty 9 values not acceptable"
                Msg_BtnTxt = "O"
                Msg_BtnDlg = "Y"
                Msg_Type = "E"
                ShowMessage(Me)
                Exit Sub
            End If
        End If
        ' Time in seconds is minutes * 60 + seconds. The maximum comes from Txt_Va16 and Txt_Va10,
        ' so 9 and 27 give 567. The minimum comes from Txt_Va15 and Txt_Va09. The result is kept
        ' as text.
        Dim MaxTime As String = Val(VaTx4.Text) * 60 + Val(VaTx5.Text)
        Dim MinTime As String = Val(VaTx2.Text) * 60 + Val(VaTx3.Text)
        ' SetNum is 9 here because the For loop above leaves it one past its upper bound, so this
        ' writes "<pen09active>". Changing that loop's range changes this tag.
        DataSetCopy &= "<pen" & Format(SetNum, "00") & "active>"
        If CBox1.Checked = True Then
            DataSetCopy &= "A" & vbCrLf
        Else
            DataSetCopy &= "N" & vbCrLf
            ' An unchecked penalty still writes its maxval and minval tags, but with empty values.
            MaxTime = ""
            MinTime = ""
        End If
        DataSetCopy &= "<pen09title>" & Trim(TBox1.Text) & vbCrLf
        DataSetCopy &= "<pen09maxval>" & MaxTime & vbCrLf
        DataSetCopy &= "<pen09minval>" & MinTime & vbCrLf
        DataSetCopy &= "<pen09rate>" & Trim(VaTx1.Text) & vbCrLf

        'repeat for Penalty 10 with similar pairs of checks earlier also required
        CBox1 = Pan_Pe.Controls("Chk_Pn10")
        TBox1 = Pan_Pe.Controls("Txt_Pn10")
        ' For penalty 10, Txt_Va14 is the rate.
        VaTx1 = Pan_Pe.Controls("Txt_Va14")
        VaTx2 = Pan_Pe.Controls("Txt_Va12")
        VaTx3 = Pan_Pe.Controls("Txt_Va13")
        If CBox1.Checked = True Then
            'only bother with text box checking if checkbox is checked
            'time pairs cannot be less than 00.00 and cannot exceed 59.59 ...
            If VaTx2.Text < "0" Or VaTx3.Text > "59" Then
                Msg_Text = "Check ...¦"
                Msg_Text &= "Penalty 10 values not acceptable"
                Msg_BtnTxt = "O"
                Msg_BtnDlg = "Y"
                Msg_Type = "E"
                ShowMessage(Me)
                Exit Sub
            End If
        End If
        ' Penalty 10 limits are seconds only, one box each, so no minutes are added in.
        MaxTime = Val(VaTx3.Text)
        MinTime = Val(VaTx2.Text)
        DataSetCopy &= "<pen10active>"
        If CBox1.Checked = True Then
            DataSetCopy &= "A" & vbCrLf
        Else
            DataSetCopy &= "N" & vbCrLf
            MaxTime = ""
            MinTime = ""
        End If
        DataSetCopy &= "<pen10title>" & Trim(TBox1.Text) & vbCrLf
        DataSetCopy &= "<pen10maxval>" & MaxTime & vbCrLf
        DataSetCopy &= "<pen10minval>" & MinTime & vbCrLf
        DataSetCopy &= "<pen10rate>" & Trim(VaTx1.Text) & vbCrLf
        OK = True

        '<pen01title>title 01
        '<pen01value>value 01
        '<pen08active>N
        '<pen08title>title 08
        '<pen08value>value 08
        '<pen09active>A
        '<pen09title>title 09
        '<pen09maxval>567
        '<pen09minval>0
        '<pen09rate>Sp
        '<pen10active>N
        '<pen10title>title 10
        '<pen10maxval>
        '<pen10minval>
        '<pen10rate>
    End Sub

    Private Sub Txt_KP_GotFocus(sender As Object, e As EventArgs) Handles _
    Txt_Kf01.GotFocus, Txt_Kf02.GotFocus, Txt_Kf03.GotFocus, Txt_Kf20.GotFocus, Txt_Kf04.GotFocus, Txt_Kf19.GotFocus, Txt_Kf05.GotFocus,
    Txt_Kf18.GotFocus, Txt_Kf06.GotFocus, Txt_Kf17.GotFocus, Txt_Kf07.GotFocus, Txt_Kf16.GotFocus, Txt_Kf08.GotFocus, Txt_Kf15.GotFocus,
    Txt_Kf09.GotFocus, Txt_Kf14.GotFocus, Txt_Kf10.GotFocus, Txt_Kf13.GotFocus, Txt_Kf11.GotFocus, Txt_Kf12.GotFocus

        Kf_Total(sender, e)
        ' Kf_Over remembers the figure box in use. The code-menu handlers rely on its name to find
        ' the box and its matching code label.
        Kf_Over = sender.name
        Dim b As TextBox
        For Each ctrl As Control In Pan_Kf.Controls
            If ctrl.Name.StartsWith("Txt_Kf") Then
                b = Pan_Kf.Controls(ctrl.Name)
                b.SelectionStart = 0
                b.SelectionLength = 0
                If ctrl.Name = Kf_Over Then
                    b.BackColor = Color.MistyRose
                Else
                    b.BackColor = Color.Ivory
                End If
            End If
        Next
    End Sub

    Private Sub KandPvals_KeyPress(eventSender As Object, eventArgs As KeyPressEventArgs) _
        Handles Txt_Kf01.KeyPress, Txt_Kf02.KeyPress, Txt_Kf03.KeyPress, Txt_Kf20.KeyPress,
        Txt_Kf04.KeyPress, Txt_Kf19.KeyPress, Txt_Kf05.KeyPress, Txt_Kf18.KeyPress, Txt_Kf06.KeyPress,
        Txt_Kf17.KeyPress, Txt_Kf07.KeyPress, Txt_Kf16.KeyPress, Txt_Kf08.KeyPress, Txt_Kf15.KeyPress,
        Txt_Kf09.KeyPress, Txt_Kf14.KeyPress, Txt_Kf10.KeyPress, Txt_Kf13.KeyPress, Txt_Kf11.KeyPress, Txt_Kf12.KeyPress,
        Txt_OK03.KeyPress, Txt_OK01.KeyPress, Txt_OK02.KeyPress, Txt_Va09.KeyPress, Txt_Va10.KeyPress,
        Txt_Va06.KeyPress, Txt_Va08.KeyPress, Txt_Va11.KeyPress, Txt_Va02.KeyPress, Txt_Va12.KeyPress, Txt_Va03.KeyPress

        ' Backspace (8) and digits (48 to 57) pass through. Space opens the code menu instead of
        ' typing. Any other key becomes 0 and is swallowed.
        eventArgs.KeyChar = UCase(eventArgs.KeyChar)
        Dim KeyAsc As Integer = Asc(eventArgs.KeyChar)
        Select Case KeyAsc
            Case 8
            Case 32
                eventArgs.Handled = True
                If CType(eventSender, Control).Name.StartsWith("Txt_Kf") Then
                    Kf_Over = eventSender.name
                    Dim tBox2 As TextBox = Pan_Kf.Controls(Kf_Over)
                    CtxMenuOps(tBox2)
                End If
            Case 48 To 57
            Case Else
                KeyAsc = 0
        End Select
        eventArgs.KeyChar = Chr(KeyAsc)

        If KeyAsc = 0 Then
            eventArgs.Handled = True
        End If
        ' Any accepted key leaves KeyAsc at 8 or above, while rejected keys are 0. Changes are
        ' flagged only while Txt_Kf01 is enabled.
        If KeyAsc >= 8 And Txt_Kf01.Enabled = True Then
            'a change of some sort must have taken place
            Call SetIsupdated(True)
        End If
    End Sub

    ''' <summary>
    ''' Every edit to a figure or optional value, and every optional-item click, re-totals the
    ''' figures and marks the data as changed.
    ''' </summary>
    Private Sub Kfact_Changed(sender As Object, e As EventArgs) Handles Txt_OK01.TextChanged, Txt_OK02.TextChanged,
        Txt_OK03.TextChanged, Txt_Kf05.TextChanged, Txt_Kf20.TextChanged, Txt_Kf06.TextChanged, Txt_Kf19.TextChanged,
        Txt_Kf07.TextChanged, Txt_Kf18.TextChanged, Txt_Kf08.TextChanged, Txt_Kf17.TextChanged, Txt_Kf09.TextChanged,
        Txt_Kf16.TextChanged, Txt_Kf10.TextChanged, Txt_Kf15.TextChanged, Txt_Kf11.TextChanged, Txt_Kf14.TextChanged,
        Txt_Kf12.TextChanged, Txt_Kf13.TextChanged, Txt_Kf01.TextChanged, Txt_Kf02.TextChanged, Txt_Kf03.TextChanged,
        Txt_Kf04.TextChanged, Chk_OK1.Click, Chk_OK2.Click, Chk_OK3.Click
        Call Kf_Total(sender, e)
        Call SetIsupdated(True)
    End Sub

    Private Sub Pen_Changed(sender As Object, e As EventArgs) Handles Chk_Pn04.Click, Chk_Pn05.Click, Chk_Pn06.Click,
        Chk_Pn08.Click, Txt_Pn01.TextChanged, Txt_Pn04.TextChanged, Txt_Pn07.TextChanged, Txt_Va02.TextChanged, Txt_Va03.TextChanged,
        Txt_Va06.TextChanged, Txt_Va08.TextChanged, Txt_Ot01.TextChanged, Txt_Ot02.TextChanged, Txt_Ot03.TextChanged,
        Txt_Va09.TextChanged, Txt_Va10.TextChanged, Txt_Va11.TextChanged, Txt_Va12.TextChanged

        Call SetIsupdated(True)
    End Sub

    ''' <summary>
    ''' Only figures 01 to 10 get the right-click menu. Every figure box can still reach it with the
    ''' space key.
    ''' </summary>
    Private Sub CtxMenuStarts(sender As Object, e As MouseEventArgs) Handles Txt_Kf01.MouseUp, Txt_Kf02.MouseUp,
        Txt_Kf03.MouseUp, Txt_Kf04.MouseUp, Txt_Kf05.MouseUp, Txt_Kf06.MouseUp, Txt_Kf07.MouseUp,
        Txt_Kf08.MouseUp, Txt_Kf09.MouseUp, Txt_Kf10.MouseUp
        'called by a right click on textbox for a figure K-factor
        If e.Button = MouseButtons.Right Then
            If Rad_Known.Checked = True Then
                'Ignore right-click function until radio group option is right
                Ctx_Fcodes.Items.Clear()
                'clear any fcode entries that may ALSO happen to be hanging about
                Msg_Text = "Wrong sequence type ..."
                Msg_Text &= "¦The radio button for Known / Unknown is set !"
                Msg_Text &= "¦Do you want the Free Known radio button checked instead ?"
                Msg_BtnTxt = "Yes please¦No"
                Msg_BtnDlg = "YN"
                Msg_Type = "I"
                Dim Msg_Reply As String = ShowMessage(Me)
                'msgbox shows what they have to do to make use of figure Kfacts...
                Select Case Msg_Reply
                    Case "Y" 'they wish to change
                        Rad_FreeKnown.Checked = True
                    Case Else
                End Select
                Exit Sub
            Else
                Kf_Over = sender.name
                Dim tBox As TextBox = Pan_Kf.Controls(Kf_Over)
                tBox.BackColor = Color.MistyRose
                tBox.Focus()
                'once radio button group is correct only then continue and just use the clicked figure ...
                CtxMenuOps(tBox)
            End If
        End If
    End Sub

    Private Sub CtxMenuOps(Tbox As TextBox)
        'could be called by other code with params to show a menu for a specific figure k-factor
        'so parameter is the textbox for the figure K-factor in question...
        If Tbox Is Nothing Then
            'no param passed so test all  KF t-boxes to find the one that is highlighted in a special color
            For SetNum As Integer = 1 To 20
                Dim Tbx As TextBox = Pan_Kf.Controls(SetNum)
                If Tbx.ForeColor = Color.MistyRose Then
                    Tbox = Tbx
                    Exit For
                End If
            Next
        End If
        Ctx_Fcodes.Items.Clear()
        'props have been set for this strip already, in the designer, so not nec. here
        Ctx_Fcodes.Items.Add("Free figure")
        Ctx_Fcodes.Items.Add("-")
        Ctx_Fcodes.Items.Add("Code letter " & Invts & "A" & Invts)
        Ctx_Fcodes.Items.Add("Code letter " & Invts & "B" & Invts)
        Ctx_Fcodes.Items.Add("Code letter " & Invts & "C" & Invts)
        Ctx_Fcodes.Items.Add("Code letter " & Invts & "D" & Invts)
        Ctx_Fcodes.Items.Add("Code letter " & Invts & "E" & Invts)
        Ctx_Fcodes.Items.Add("-")
        Ctx_Fcodes.Items.Add("Clear the code")
        ' Separators count as items, so the indices are 0 free, 2 to 6 letters A to E, and 8
        ' clear. CtxMenuResponse depends on these same positions.
        Ctx_Fcodes.Items(8).ForeColor = Color.DarkRed
        Ctx_Fcodes.Show(Tbox, 72, -25)

        'loop through figure code labels and disable those where choosen letter codes are already in use ...
        For Each ctrl As Control In Pan_Kf.Controls
            If ctrl.Name.StartsWith("Lab_Fcode") Then
                Flab = Pan_Kf.Controls(ctrl.Name)
                Dim Fcode As String = Flab.Text
                Select Case Fcode
                    Case "A"
                        ' A letter already shown on any figure label is disabled, so each code
                        ' letter A to E is given to at most one figure.
                        Ctx_Fcodes.Items(2).Enabled = False
                    Case "B"
                        Ctx_Fcodes.Items(3).Enabled = False
                    Case "C"
                        Ctx_Fcodes.Items(4).Enabled = False
                    Case "D"
                        Ctx_Fcodes.Items(5).Enabled = False
                    Case "E"
                        Ctx_Fcodes.Items(6).Enabled = False
                    Case Else ' <---- free
                End Select
            ElseIf ctrl.Name.StartsWith("Txt_Kf") And Tbox.Name <> Kf_Over Then
                Tbox.BackColor = Color.Ivory
            End If
        Next
    End Sub

    Private Sub CtxMenuResponse(sender As Object, e As EventArgs) Handles Ctx_Fcodes.ItemClicked
        Dim Tbox As TextBox = Pan_Kf.Controls(Kf_Over)
        ' Kf_Over ends in the figure number, so "Txt_Kf07" pairs with "Lab_Fcode07".
        Dim Flabx As String = "Lab_Fcode" & Microsoft.VisualBasic.Right(Kf_Over, 2)
        Flab = Pan_Kf.Controls(Flabx)
        Dim n As Integer
        For n = 0 To (Ctx_Fcodes.Items.Count - 1)
            If Ctx_Fcodes.Items(n).Selected And Ctx_Fcodes.Items(n).Enabled Then
                If n >= 2 And n <= 6 Then
                    ' n = 2 gives Chr(65) "A", and n = 6 gives Chr(69) "E".
                    Flab.Text = Chr(n + 63) 'item number 2 in list gives A, item 3 gives B etc ...
                ElseIf n = 8 Then
                    Flab.Text = "" 'clear it
                ElseIf n = 0 Then 'free figure 
                    Flab.Text = "Free"
                End If
            Else
                'skip this option...
            End If
        Next
        'force a redraw of the changed label ...
        Flab.Refresh()
        ' This string compare works only because the numbers are two-digit zero-padded. Figure 20
        ' is excluded so no Txt_Kf21 is looked up.
        If Flab.Text > "" And Microsoft.VisualBasic.Right(Kf_Over, 2) < "20" Then
            'place cursor in next figure code KFact text box if not about to occur after fig 20 
            Flabx = "Txt_Kf" & Format(Val(Microsoft.VisualBasic.Right(Kf_Over, 2)) + 1, "00")
            'leaving cursor 1x number up from one just assigned an Fcode letter ...
            Tbox = Pan_Kf.Controls(Flabx)
            Tbox.Focus()
        End If
        Ctx_Fcodes.Close()
        Call SetIsupdated(True)
    End Sub

    Private Sub Txt_TargetYear_CheckNumber(sender As Object, e As EventArgs)
        'reuse existing msgbox dlg ...
        OK = True
        ' The year must be exactly four characters after trimming, and numeric. OK = False tells
        ' the caller not to save.
        If (Len(Trim(Txt_TargetYear.Text)) <> 4) Or Not IsNumeric(Txt_TargetYear.Text) Then
            Msg_Text = "Year textbox issue ..."
            Msg_Text &= "¦A 4-digit number is required for the target"
            Msg_Text &= "¦year before you can save this file of data."
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            ShowMessage(Me)
            OK = False
        End If
    End Sub

    Private Sub Kf_Total(sender As Object, e As EventArgs)
        'moved from kf entry area & display
        Dim Ttl As Integer = 0
        For Num As Integer = 1 To 20
            TxBx = Pan_Kf.Controls("Txt_Kf" & Format(Num, "00"))
            Tx = TxBx.Text
            'check for a legit value before working out the total field ...
            If Tx > "" Then
                Select Case Tx
                    Case "0" 'provide info and delete this zero value
                        Msg_Text = "Non-zero K-factor required ..."
                        Msg_Text = Msg_Text & "¦Figure " & Num & ":  zero is not a valid entry!"
                        Msg_BtnTxt = "O"
                        Msg_BtnDlg = "Y"
                        Msg_Type = "I"
                        ShowMessage(Me)
                        ' Clearing the box raises TextChanged, which runs Kf_Total again through
                        ' Kfact_Changed before this pass continues.
                        Pan_Kf.Controls("Txt_Kf" & Format(Num, "00")).Text = ""
                        ' The cleared zero is skipped so it adds nothing to the total.
                        Continue For
                    Case Else ' do the check below
                End Select
                'not nothing or zero so now test this entry for any invalid non-numeric entry
                If Not IsNumeric(Tx) Then
                    Msg_Text = "Non-numeric K-factor ..."
                    Msg_Text = Msg_Text & "¦Figure " & Num & " text is not acceptable and will be deleted."
                    Msg_BtnTxt = "O"
                    Msg_BtnDlg = "Y"
                    Msg_Type = "I"
                    ShowMessage(Me)
                    Pan_Kf.Controls("Txt_Kf" & Format(Num, "00")).Text = ""
                Else
                    Ttl += CInt(TxBx.Text)
                End If
            End If
        Next
        Label_Total.Enabled = True
        ' Totals of 1000 or more show ">1k!" instead, for example 20 figures at 50 each.
        If Ttl < 1000 Then
            Label_Total.Text = Ttl
        Else
            Label_Total.Text = ">1k!"
        End If

    End Sub

    Private Sub Menu_PasteKsOnly_Click(sender As Object, e As EventArgs) Handles Menu_PasteKsOnly.Click
        'Paste Kfacts only option. 'Kfacts, f-codes and well designated free-known     
        Dim SetNum As Integer
        If DataSetCopy > "" Then

            Dim p1 As Integer = InStr(SetNum + 5, AllFile, "<title>"), Fx As String,
            FxPart As String, TxBx1 As TextBox, ChkBx As CheckBox
            'detect if there is a next data block to include...find start of it
            'p1 will then be the ending of the one we want  
            If p1 < 0 Then
                p1 = Len(AllFile) 'no more blocks so give p1 a value ...?
            End If
            'test if copied set is of a free known code type
            Fx = ( _
                GetFx("knownkfacts", DataSetCopy)
                 )
            ' A non-empty Known block wins, and the Free Known block is only read when Known is
            ' empty. Nine characters give 3 figures.
            If Fx > "" Then
                'this is a known type set so paste the known Kfactors
                For SetNum = 1 To CInt(Len(Fx) / 3)
                    FxPart = Trim(Mid(Fx, 1 + ((SetNum - 1) * 3), 3))
                    TxBx1 = Pan_Kf.Controls("Txt_Kf" & Format(SetNum, "00"))
                    TxBx1.Text = FxPart
                Next
            Else
                Fx = ( _
                    GetFx("fknwnkfacts", DataSetCopy)
                    )
                If Fx > "" Then

                    ' With 4 characters per figure, "25 A 30 B" (9 characters) rounds to 2
                    ' figures. The first 3 characters are the value.
                    For SetNum = 1 To CInt(Len(Fx) / 4)
                        FxPart = Trim(Mid(Fx, 1 + ((SetNum - 1) * 4), 3))
                        TxBx1 = Pan_Kf.Controls("Txt_Kf" & Format(SetNum, "00"))
                        TxBx1.Text = FxPart
                        ' The fourth character is the code letter, used to find a check box named
                        ' "Chk_" plus that letter.
                        FxPart = Mid(Fx, 4 + ((SetNum - 1) * 4), 1)
                        ChkBx = Pan_Kf.Controls("Chk_" & FxPart)
                        ChkBx.Checked = True
                        ChkBx.Enabled = True
                    Next
                End If
            End If
        End If
        ' The total is recomputed after pasting because the new values change it.
        Call Kf_Total(sender, e)
        Call SetIsupdated(True)
    End Sub

End Class
