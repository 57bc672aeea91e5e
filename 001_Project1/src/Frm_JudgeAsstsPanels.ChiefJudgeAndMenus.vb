Imports System.Threading
Partial Public Class Frm_JudgeAsstsPanels
    Inherits System.Windows.Forms.Form
    '-------------------------------------------------------------------------------------------------------

    Public WithEvents ComboSeq As ComboBox
    Public WithEvents Btn_PasteJudges As Button
    Private WithEvents LblSeqCopied_2 As Label
    Public WithEvents LblSeqCopied_1 As Label

#Region "Button_Click routines for Judges and Assistants"

#Region "Routines in use"

#Region "Set Buttons Only"
    Private Sub SetBtns_JdgSeqLast()
        '*
        '*   Routine to set the buttons to Enabled/Disabled dependant on whether
        '*   the judge list has the previously selected judge in the list 
        '*
        If ItemToMove > -1 Then
            Btn_JdgUp.Enabled = True
            Btn_JdgDn.Enabled = True
            Btn_JdgAct.Enabled = True
            Btn_JdgNotAct.Enabled = True
            Btn_JdgRemove.Enabled = True                'Remove selected judge from the list
            Btn_AstRemove.Enabled = True                'Remove selected judge from the list
        Else
            Btn_JdgUp.Enabled = False
            Btn_JdgDn.Enabled = False
            Btn_JdgAct.Enabled = False
            Btn_JdgNotAct.Enabled = False
            Btn_JdgRemove.Enabled = False               'Remove selected judge from the list
            Btn_AstRemove.Enabled = False               'Remove selected judge from the list
        End If
        LstV_AstReg_SelectedIndexChanged(New Object, New EventArgs)
    End Sub
#End Region

#Region "Alternate Chief Judge Set/Clear Btn"
    Private Sub Btn_AltCJset_Click(sender As Object, e As EventArgs) Handles Btn_AltCJset.Click
        '*
        '*   Code to set an Alternate Chief Judge when there is a substitute 
        '*   Chief Judge. This replaces any existing Alternate Chief Judge.
        '*
        Dim C As String
        Dim CJname As String
        Dim NewTxt As String
        Dim IX As Integer
        Dim CJs As String
        Dim NewCJset As Boolean = False

        '*   Firstly locate the item to be set.
        CJs = GetX("seq" & CStr(LSS).PadLeft(2, "0") & "_fps")
        C = ""
        ' Setting "1" or "4" gives Scoring and "2" gives N/scoring; any other value leaves C
        ' empty, which blanks the status column of the new alternate below.
        If CJs = "1" OrElse CJs = "4" Then
            C = "Scoring"
        ElseIf CJs = "2" Then
            C = "N/scoring"
        End If
        '*   The C/J Scoring status determines the default Alternate C/J scoring type.
        If ItemToMove = -1 Then
            Dim Ls = LstV_JdgSeq.SelectedItems
            If Ls.Count > 0 Then
                ItemToMove = Ls.Item(0).Index
            Else : Return
            End If
        End If
        CJname = Trim(LstV_JdgSeq.Items(ItemToMove).SubItems(2).Text)
        ' The label keeps the bare name, so the " - C/J" suffix is stripped before it is shown.
        If CJname.EndsWith("C/J") Then
            CJname = CJname.Replace(" - C/J", "")
        End If
        Lab_AltCJ.Text = CJname
        IsUpdated = True
        '*   Now update all lines with any existing C/J to remove the C/J statust.
        For IX = 0 To LstV_JdgSeq.Items.Count - 1
            If LstV_JdgSeq.Items(IX).SubItems(2).Text.Contains(Lab_AltCJ.Text) Then
                NewTxt = LstV_JdgSeq.Items(IX).SubItems(2).Text
                '*   Has to be an Alternate, so update NewTxt if it is not already
                If Not NewTxt.EndsWith(" - C/J") Then
                    NewTxt &= " - C/J"
                    LstV_JdgSeq.Items(IX).SubItems(2).Text = NewTxt
                    LstV_JdgSeq.Items(IX).SubItems(4).Text = C
                End If
                LstV_JdgSeq.Items(IX).SubItems(2).BackColor = Color.Aqua
                '*   Fix to ensure the Alt Chief Judge has the correct status printed
            ElseIf LstV_JdgSeq.Items(IX).SubItems(2).Text.EndsWith(" - C/J") Then
                NewTxt = LstV_JdgSeq.Items(IX).SubItems(2).Text.Replace(" - C/J", "")
                LstV_JdgSeq.Items(IX).SubItems(2).Text = NewTxt
                LstV_JdgSeq.Items(IX).BackColor = Nothing
            End If
        Next
        SetJdgSeqColours()
        Msg_Text = "Chief Judge status ..."
        Msg_Text &= "¦An Alternate Chief Judge has been assigned for this sequence,"
        Msg_Text &= "¦with the status set to " & C & " as shown in the header."
        Msg_BtnTxt = "O"
        Msg_BtnDlg = "Y"
        Msg_Type = "E"
        Call ShowMessage(Me)
        Btn_ClearSelections_Click(sender, e)
    End Sub

    Private Sub Btn_AltCJclear_Click(sender As Object, e As EventArgs) Handles Btn_AltCJclear.Click
        Dim IX As Integer
        Dim NewTxt As String
        For IX = 0 To LstV_JdgSeq.Items.Count - 1
            ' Exit For stops after the first non-contest line with the suffix, so only one earlier
            ' alternate is cleared per click.
            If LstV_JdgSeq.Items(IX).SubItems(2).Text.EndsWith(" - C/J") _
            And Not LstV_JdgSeq.Items(IX).SubItems(2).Text.Contains(Lab_ContestCJ.Text) Then
                LstV_JdgSeq.Items(IX).SubItems(2).Text = LstV_JdgSeq.Items(IX).SubItems(2).Text.Replace(" - C/J", "")
                LstV_JdgSeq.Items(IX).BackColor = Nothing
                Exit For                            ' Ensure that the earlier alternate judge is cleared
            End If
        Next
        '*   Then reset the Contest Chief Judge to has C/J
        For IX = 0 To LstV_JdgSeq.Items.Count - 1
            If LstV_JdgSeq.Items(IX).SubItems(2).Text.Contains(Lab_ContestCJ.Text) Then
                ' The whole text is rewritten as name plus suffix, so a line that already had the
                ' suffix does not get it twice.
                LstV_JdgSeq.Items(IX).SubItems(2).Text = Lab_ContestCJ.Text & " - C/J"
                Lab_AltCJ.Text = ""
                Exit For
            End If
        Next
        IsUpdated = True
        Btn_ClearSelections_Click(sender, e)
        SetJdgSeqColours()
        SetJudgesToCorrectStatus()
    End Sub
    Private Sub SetJudgesToCorrectStatus()
        '*
        '*   Code to ensure the judge status is correctlv set after changing 
        '*   a C/J status (normally from Soring to N/scoring).
        '*
        Dim JdgNo As Integer
        Dim I As Integer
        Dim CJfound As String
        Dim Judge As String
        '*   First locate the C/J
        For I = 0 To LstV_JdgSeq.Items.Count - 1
            CJfound = LstV_JdgSeq.Items(I).Text
            If CJfound.EndsWith("C/J") Then
                Judge = CJfound.Replace(" - C/J", "")
                '*   1. Find the judge number
                For JdgNo = 1 To UBound(JdgAlloc, 2)
                    If JdgAlloc(1, JdgNo) = Judge Then
                        '*   2.  set the judging status and exit
                        Select Case FPsetting
                            ' Settings 1, 3 and 4 make the chief judge Scoring ("A"); every other
                            ' setting makes it N/scoring ("N").
                            Case 1, 3, 4
                                LstV_JdgSeq.Items(I).SubItems(1).Text = "Scoring"
                                JdgAlloc(3, JdgNo) = "A"
                            Case Else
                                LstV_JdgSeq.Items(I).SubItems(1).Text = "N/scoring"
                                JdgAlloc(3, JdgNo) = "N"
                        End Select
                        Exit Sub
                    End If
                Next
            End If
        Next
    End Sub

#End Region
    Private Sub Menu_SaveStay_Click(sender As Object, e As EventArgs) Handles Menu_SaveStay.Click
        ' This check runs before IsUpdated is tested because it can set IsUpdated itself when it
        ' reorders the panel.
        CheckChiefJudgeStatus(sender, e)
        If IsUpdated = True Then
            UpdateCtxForThisSeq(sender, e)
            Call Combo_SaveCurrentSeqGrp(ComboSeq, Me)
            ' If OK is False after the save call, IsUpdated stays True, so the changes are not
            ' marked as saved.
            If OK = False Then
                Exit Sub
            End If
        End If
        IsUpdated = False
    End Sub
    Private Sub CloseAndExit(sender As Object, e As EventArgs) Handles Menu_SaveExit.Click
        '*
        '*   Code to close down the screen and exit, saving data if desired.
        '*

        CheckChiefJudgeStatus(sender, e)
        If IsUpdated = True Then
            UpdateCtxForThisSeq(sender, e)
            Call Combo_SaveCurrentSeqGrp(ComboSeq, Me)
            If OK = False Then
                Exit Sub
            End If
        End If
        ' IsUpdated is cleared before Close so that FormIsClosing does not write the context data
        ' a second time.
        IsUpdated = False
        Me.Close()
    End Sub

    Private Sub Menu_DiscardExit_Click(sender As Object, e As EventArgs) Handles Menu_DiscardExit.Click
        If IsUpdated = True Then
            ' The user is only asked about saving when something has changed.
            If SaveUpdatesYN() = True Then
                UpdateCtxForThisSeq(sender, e)
                Call Combo_SaveCurrentSeqGrp(ComboSeq, Me)
                If OK = False Then Exit Sub
            End If
        End If
        IsUpdated = False
        Me.Close()
    End Sub

    Private Sub FormIsClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        '*
        '* Code to run when the "X" is used to close the screen
        '*
        If IsUpdated = True Then UpdateCtxForThisSeq(sender, e)
        IsUpdated = False

        PutFormHeight(Name, Height)                                     ' Save the form height for next time
        Frm_MainForm.SetMainMenus_FileOpen(sender, e, True)             ' Clicked the "X" so save file is still open
        ' These handlers are removed as the form closes; each RemoveHandler must name the same
        ' method that was added.
        RemoveHandler LstV_JdgReg.MouseDown, AddressOf LstV_MouseDown
        RemoveHandler LstV_JdgReg.DragOver, AddressOf LstV_DragOver
        RemoveHandler LstV_JdgReg.DragDrop, AddressOf LstV_DragDrop
        RemoveHandler LstV_JdgSeq.MouseDown, AddressOf LstV_MouseDown
        RemoveHandler LstV_JdgSeq.DragOver, AddressOf LstV_DragOver
        RemoveHandler LstV_JdgSeq.DragDrop, AddressOf LstV_DragDrop
        RemoveHandler LstV_AstReg.MouseDown, AddressOf LstV_MouseDown
        RemoveHandler LstV_AstReg.DragOver, AddressOf LstV_DragOver
        RemoveHandler LstV_AstReg.DragDrop, AddressOf LstV_DragDrop
    End Sub

#End Region


#Region "C/J Stuff"

    Private Function CheckChiefJudgeStatus(sender As Object, e As EventArgs) As Boolean
        '*
        '*   Code to test the Chief Judge Status
        '*   based on the combination of 
        '*      a. Sequence Type
        '*      b. Line up Power Settings
        '*
        '* NOTE: This is not a problem if there are no judges loaded
        '*
        Const Eonly As String = "3"                     ' Setting for FPS Eonly
        Dim J As Integer
        Dim I As Integer
        Dim CJfound As Integer
        Dim Satatus As String
        Dim CagoryLn As String
        Dim CagoryHD As String
        Dim Msg As String
        Dim TstOne As String
        Dim TstTwo As Integer
        Dim TstCJs As String
        Dim JdgCnt As Integer

        '*   Firstly check that there are judges in the combo
        If ComboSeq.Items.Count = 0 Then Return False
        '*   Test that there is at least one judge set up (any status)
        JdgCnt = 0
        For I = 0 To LstV_JdgSeq.Items.Count - 1
            ' In VB a non-empty string compares greater than "", so this counts lines with any
            ' judge text.
            If Trim(LstV_JdgSeq.Items(I).SubItems(2).Text) > "" Then
                JdgCnt += 1
            End If
        Next
        '*   Silently return if no judges set up
        If JdgCnt = 0 Then GoTo CheckCJstatusEnd
        '*   Start by settimg defaults
        Satatus = GetX("seq" & CStr(LSS).PadLeft(2, "0") & "_fps")
        OK = False
        CagoryHD = "can be Scoring or N/scoring"
        Msg = ""
        '*   Then resetting based on Status
        If Satatus = "1" OrElse Satatus = "4" Then                      ' set to Scoring
            CagoryLn = "Scoring"
            Msg = "must be Scoring"
        ElseIf Satatus = "2" Then                                       ' set to N/scoring
            CagoryLn = "N/scoring"
            Msg = "must be N/scoring"
        Else
            CagoryLn = CagoryHD
        End If
        '*   Search for the C/J and get its status
        For J = 0 To JAmax - 1
            If LstV_JdgSeq.Items(J).SubItems(2).Text.EndsWith(" - C/J") Then
                CJfound = J
                OK = True
                CagoryHD = LstV_JdgSeq.Items(J).SubItems(4).Text
                Exit For
            End If
        Next
        '*   Do the readings of status and set as needed.
        If OK = False Then
            Msg_Text = "Chief Judge problem ..."
            Msg_Text &= "¦In sequence " & LSS & " you have not set a Chief Judge. Please either -¦"
            Msg_Text &= "¦  ●  Add the Contest Chief Judge " & Lab_ContestCJ.Text & " into the panel, or"
            Msg_Text &= "¦  ●  Select a panel judge and click the 'Set Alternate Chief Judge' button.¦"
            Msg_Text &= "¦The Chief Judge status " & Msg & "."
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            Call ShowMessage(Me)
        Else
            ' Setting "3" (Eonly) is never forced to a fixed chief judge status.
            If CagoryHD <> CagoryLn And Satatus <> Eonly Then
                If LstV_JdgSeq.Items(CJfound).SubItems(4).Text <> CagoryLn Then
                    Msg_Text = "Chief Judge problem ..."
                    Msg_Text &= "¦In sequence " & LSS & " the Chief Judge status"
                    Msg_Text &= "¦must be set to " & CagoryLn & "."
                    Msg_BtnTxt = "Reset the C/J to " & CagoryLn
                    Msg_BtnDlg = "Y"
                    Msg_Type = "I"
                    Call ShowMessage(Me)
                    '*   Temporarily set up to ensure Cancel does not "Update"
                    LstV_JdgSeq.Items(J).SubItems(4).Text = CagoryLn
                End If
            End If
            '*   Now check the position of the last Non-scoring judge against the last 
            '*   C/J and move them to make the C/J position Right-hand-most
            '*
            CJfound = -1
            TstTwo = -1
            For J = JAmax - 1 To 0 Step -1
                TstOne = Trim(LstV_JdgSeq.Items(J).SubItems(2).Text)
                TstCJs = Trim(LstV_JdgSeq.Items(J).SubItems(4).Text)
                If TstOne > "" And TstTwo = -1 Then TstTwo = J
                If TstOne.EndsWith("C/J") And TstCJs = "N/scoring" Then CJfound = J
                If TstTwo > -1 And CJfound > -1 Then
                    Exit For
                End If
            Next
            ' The position rule is applied only when the sequence setting is "2".
            If Satatus = "2" Then                       ' Only if N/scoring
                If CJfound > -1 And CJfound < TstTwo Then             ' Not the right-most N/scoring position
                    '*   Set the mouse location to the current form location to place
                    '*   the message box to appear in the middle of the screen.
                    '*   Uses 200 fro X+ and this.height + 90 for Y+ (for current user screen preferences).
                    '*   so that the message appears just below the CJ group panel.
                    Mloc = New Point((Me.Left + 200), Me.Top + Me.Height + 90)
                    Cursor.Position = New Point(Mloc)
                    '*
                    Msg_Text = "Chief Judge position setting ..."
                    Msg_Text &= "¦In Sequence " & LSS & " using FPS the non-scoring Chief Judge should be set"
                    Msg_Text &= "¦as the highest number judge. This will ensure the CHZ column on the"
                    Msg_Text &= "¦Pilots Marks Entry form is the right-most column, and also that printed"
                    Msg_Text &= "¦and web pilots score-sheets will be output with the same format.¦"
                    Msg_Text &= "¦It is important that the CJ position setting is correct, otherwise some"
                    Msg_Text &= "¦data on your score-sheets may be wrongly positioned.¦"
                    Msg_Text &= "¦If you click 'Yes Please' then other judge numbers will be adjusted to"
                    Msg_Text &= "¦adopt this change, but you can still move them to different positions.¦"
                    Msg_Text &= "¦Would you like DRARATIA to make this change?"
                    Msg_BtnTxt = "Yes Please¦No - I will do it!"
                    Msg_BtnDlg = "YN"
                    Msg_Type = "C"
                    Msg = ShowMessage(Me)
                    If Msg = "Y" Then
                        For I = CJfound To TstTwo - 1
                            '*   Move the N/S numbers to the left from the end of the N/scoring group
                            '*   up to the C/J position, to make the C/J position right-hand-most
                            ItemToMove = I
                            Call Btn_JdgDn_Click(sender, e)
                        Next
                        IsUpdated = True
                    Else                                'No - rectification done by user.
                        ' Answering No leaves at once, without clearing selections or recolouring
                        ' the panel, and IsUpdated is not changed.
                        Exit Function
                    End If
                End If
            End If
            Btn_ClearSelections_Click(sender, e)
            SetJdgSeqColours()
        End If
CheckCJstatusEnd:                                       ' Silent exit here if no judges are loaded
    End Function
#End Region

#End Region

#Region "Routine to put context file data to screen, used when Combo box changed"
    Private Sub UpdateCtxForThisSeq(sender As Object, e As EventArgs)
        '*
        '*   This will save the judges list of this screen to the context file.
        '*
        Dim SeqNum As String
        Dim CJsts As String
        Dim JdgSts As String
        '*   First the Judges
        Dim W As String
        Dim JdgList As String = ""
        Dim J As String
        Dim L As String
        Dim AstList As String = ""
        Dim Asst As String
        Dim JdgNum As Integer

        ' Each panel line adds a fixed-width entry to both lists: four characters of judge data
        ' and two characters of assistant data. A line's position in the saved string therefore
        ' matches its position in the panel.
        For JdgNum = 0 To JAmax - 1
            ' Blank defaults keep the width fixed for empty lines, so later judges do not shift
            ' left.
            SeqNum = "    "                ' Judge number
            Asst = "  "
            CJsts = ""
            '*   Put the judge number into Entry And Asst from "JM list"
            SeqNum = "    "

            L = Trim(LstV_JdgSeq.Items(JdgNum).SubItems(0).Text)
            If Trim(L) > "" Then
                ' The entry layout is two characters of judge number, then A or N for Scoring or
                ' N/scoring, then C for the chief judge or J for other judges. A scoring chief
                ' judge numbered 07 becomes "07AC".
                Mid(SeqNum, 1, 2) = L
                If LstV_JdgSeq.Items(JdgNum).SubItems(4).Text = "Scoring" Then
                    CJsts = "A"
                Else
                    CJsts = "N"
                End If
                Mid(SeqNum, 3, 1) = CJsts
                If Trim(LstV_JdgSeq.Items(JdgNum).SubItems(2).Text).EndsWith("C/J") Then
                    CJsts = "C"
                Else
                    CJsts = "J"
                End If
                Mid(SeqNum, 4, 1) = CJsts
            End If
            JdgList &= SeqNum
            '*   Put the assistant into Asst And JM list"
            J = Trim(Trim(LstV_JdgSeq.Items(JdgNum).SubItems(5).Text))
            If Trim(J) > "" Then
                Asst = J
            End If
            AstList &= Asst

        Next

        ' W prefixes every key for this sequence; for sequence 3 the keys are "seq03_fps",
        ' "seq03_judges" and "seq03_assts".
        W = "seq" & CStr(LSS).PadLeft(2, "0") & "_"
        JdgSts = GetX(W & "fps")
        Select Case JdgSts
            Case "2"
                ' For setting "2" the trimmed list is padded to 56 characters and "50NZ" is added
                ' as characters 57 to 60, but only when the list is under 60 characters. For
                ' example, "01AJ02AJ03NC" (12 characters) becomes a 60-character string. Setting
                ' "4" always gets "50AZ" in the same place.
                If Len(JdgList) < 60 Then
                    JdgList = RTrim(JdgList).PadRight(56, " ") & "50NZ"
                End If
            Case "4"
                JdgList = RTrim(JdgList).PadRight(56, " ") & "50AZ"
        End Select
        PutX(W & "judges", RTrim(JdgList))
        PutX(W & "assts", RTrim(AstList))
        SaveCtxFile()
        IsUpdated = False
        ' After saving, selections are cleared and the buttons are reset to match the now-empty
        ' selection.
        Call Btn_ClearSelections_Click(sender, e)
        SetJdgSeqColours()
        SetBtns_JdgSeqLast()
    End Sub
#End Region

    Private Sub FlipTheCJstatus()
        '*
        '*   Flip the scoring status of the line holding the C/J.
        '*
        Dim I As Integer
        For I = 0 To LstV_JdgSeq.Items.Count - 1
            ' Text shorter than seven characters cannot hold a name followed by the six-character
            ' " - C/J" suffix.
            If Len(LstV_JdgSeq.Items(I).Text) > 6 Then
                If LstV_JdgSeq.Items(I).Text.EndsWith(" - C/J") Then
                    OK = True
                    Exit For
                End If
            End If
        Next
        If I >= LstV_JdgSeq.Items.Count Then Exit Sub
        Select Case LstV_JdgSeq.Items(I).SubItems(1).Text
            Case "Scoring"
                LstV_JdgSeq.Items(I).SubItems(1).Text = "N/scoring"
            Case Else
                LstV_JdgSeq.Items(I).SubItems(1).Text = "Scoring"
        End Select
        LstV_JdgSeq.Refresh()
        ' The sleep blocks the form for one second after the refresh, so the flipped status stays
        ' visible before anything else runs.
        Thread.Sleep(1000)
    End Sub

#Region "Copy/Paste Judges only"
    Private Sub Btn_CopyJudges_Click(sender As Object, e As EventArgs) Handles Btn_CopyJudges.Click
        '*
        '*   Code to copy the judges list. 
        '*   NOTE: Assistants may also be copied, but are ignored 
        '*         if the Paste in then clicked after getting here,
        '*         and the Paste Seq routine (used in context as
        '*         a PasteJA to only paste judges.
        '*
        Dim Jnum As Integer
        Dim I As Integer
        Dim Jdg As String
        Dim FPsetting As Integer
        Dim Asst As String
        Dim AsstsNeeded As Boolean
        '*   This sub copies Judges into CopyJdgs
        PasteJA = False
        InclAsts = False
        '*   Firstly check if there are any assistants alloocated
        For I = 0 To JAmax - 1
            If Trim(LstV_JdgSeq.Items(I).SubItems(5).Text) > "" Then
                AsstsNeeded = True
                Exit For
            End If
        Next
        '*   If there are assistants, then give the user the option
        '*   to copy them as well.
        If AsstsNeeded = True Then
            Msg_Text = "Assistants ..."
            Msg_Text &= "¦Do you want to copy the allocated Assistants as well?"
            Msg_BtnTxt = "Yes¦No"
            Msg_BtnDlg = "YN"
            Msg_Type = "I"
            If CStr(ShowMessage(Me)) = "N" Then
                InclAsts = False                            ' No Assistants
            Else
                InclAsts = True
            End If
        End If
        '*   Proceed to grab the Judges and optionally the Assistants allocated
        CopyJdgs = ""
        CopyAsts = ""
        Asst = ""
        For I = 0 To JAmax - 1
            '*   Store judge list
            Jdg = LstV_JdgSeq.Items(I).SubItems(2).Text         ' Jdg is the Judge number
            Jdg = Jdg.Replace(" - C/J", "")                     ' Strip the Ch/J suffix
            '*   If the line has a Judge number ...
            If Jdg > "" Then
                ' Only register entries 1 to 48 are searched, and the two-digit register index is
                ' stored rather than the name.
                For Jnum = 1 To 48
                    '*   Compare to each entry on the JdgReg list to find it's number
                    If JudgeReg(0, Jnum) = Jdg Then             ' No future need for Jdg, so update it
                        CopyJdgs &= CStr(Jnum).PadLeft(2, "0")  ' CopyJdgs gets Reg List Judge number
                        Exit For
                    End If
                Next
                '*   Add the C/J indication to the copy
                If LstV_JdgSeq.Items(I).SubItems(4).Text = "Scoring" Then
                    CopyJdgs &= "A"
                Else
                    CopyJdgs &= "N"
                End If
                '*   Add C/J or non C/J
                If LstV_JdgSeq.Items(I).SubItems(2).Text.EndsWith(" - C/J") Then
                    CopyJdgs &= "C"
                Else
                    CopyJdgs &= "J"
                End If
            End If
        Next
        '*   Check type of FPS set for this sequence, and if the N/scoring must be Left hand most
        FPsetting = GetX("seq" & CStr(LSS).PadLeft(2, "0") & "_fps")
        Select Case FPsetting
            Case Is = 4
                ' Left-hand-most N/scoring position
                CopyJdgs = CopyJdgs.PadRight(60, " ")           ' Make sure there are spaces to 60
                ' Characters 57 to 60 are overwritten with "50AZ", the same place
                ' UpdateCtxForThisSeq uses for setting "4", so a pasted list keeps the saved
                ' layout.
                Mid(CopyJdgs, 57, 4) = "50AZ"                   ' Set N/scoring Cat in the LEFT-most pos.
        End Select
        '*   Proceed to grab the Assistants IF needed.
        If InclAsts = True Then
            For I = 0 To JAmax - 1
                '*   Build Asst list
                Asst = LstV_JdgSeq.Items(I).SubItems(6).Text        ' Asst number
                If Asst > "" Then                                   ' Does the Jdgseq have an asst No.
                    For Jnum = 1 To 48
                        '*   Put asst number into 
                        If AsstsReg(0, Jnum) = Asst Then            '  No more need Asst so update it
                            CopyAsts &= CStr(Jnum).PadLeft(2, "0")  ' This sees if the copyAsts has a "JM" number
                            Exit For
                        End If
                    Next
                Else : CopyAsts &= "  "
                End If
            Next
        End If
        CopyAsts = Trim(CopyAsts)
        If InclAsts = True Then
            LblSeqCopied_1.Text = "Judges and Assistants copied"
            ' The label shows at most the first 44 characters of the selected sequence text.
            LblSeqCopied_2.Text = Mid(ComboSeq.SelectedItem, 1, 44)
        Else
            LblSeqCopied_1.Text = "Judges only copied"
            LblSeqCopied_2.Text = Mid(ComboSeq.SelectedItem, 1, 44)
        End If
        ' Paste stays disabled while the sequence lock is set.
        If Slock <> "Y" Then
            Btn_PasteJudges.Enabled = True                          ' Paste is not locked
        End If
    End Sub

    Private Sub Btn_PasteJudges_Click(sender As Object, e As EventArgs) Handles Btn_PasteJudges.Click
        '*
        '*   Only called after "Copy Judges" is used.
        '*   NOTE: Assistants may also be copied, but are ignored if the 
        '*         Paste in clicked after the "Copy Sts function".
        '*   This routine is to apply the judge list, but not the Assistant list, 
        '*   from a sequence where the judges have previously been allocated,
        '*   after loading a working file.
        '*   This file works hand in hand with "Btn_CopyJudges_Click".
        If CopyJdgs > "" Then
            ' The current sequence is reloaded with PasteJA set. IsUpdated is set only after the
            ' reload, so the pasted panel counts as unsaved.
            PasteJA = True
            Call ComboSeq_SelectedIndexChanged(sender, e)
            IsUpdated = True
        End If
    End Sub

#End Region

#Region "Get Help File "
    Private Sub Menu_instructions_Click(sender As Object, e As EventArgs) Handles Menu_instructions.Click, InstructionsForThisForm.Click
        '*
        '*   Code to link to help information for this form
        '*
        Call ShowHelpPage(Me.Name.ToString & "0")
    End Sub

    Private Sub Menu_scoringCJ_Click(sender As Object, e As EventArgs) Handles Menu_scoringCJ.Click
        Call ShowHelpPage(Me.Name.ToString & "1")
    End Sub

#End Region

#Region "Flags Code ..."

    Private Sub UserOptionsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UserOptions.Click, Menu_Defaults.Click
        Frm_UserSettings.ShowDialog()
        Call DoFlagSettings()
    End Sub

    Private Sub PrintPageSizeAndMarginsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrintPageSizeAndMargins.Click, Menu_Margins.Click
        Call Frm_MainForm.PageSetUpForPrinting(e, New System.EventArgs())
    End Sub

    Private Sub ToolStripLogo_Click(sender As Object, e As EventArgs) Handles ToolStripLogo.Click, Menu_Logo.Click
        Frm_LogoControl.ShowDialog()
    End Sub

    Private Sub Toolstrip_Highlight_Click(sender As Object, e As EventArgs) Handles Toolstrip_Highlight.Click, Menu_Highlight.Click
        Call Highlighter_Setting()
        Call DoFlagSettings()
    End Sub

    Private Sub Menu_Flags_Click(sender As Object, e As EventArgs) Handles Menu_Flags.Click, ToolStrip_Flags.Click
        Call NatFlag_OnOrOff()
        Call DoFlagSettings()
    End Sub

    Private Sub Menu_FAIflags_Click(sender As Object, e As EventArgs) Handles Menu_FAIflags.Click, ToolStrip_FAIflags.Click
        Call GetxFlags()
        ' Character 9 of Flags switches between Y and N; any value other than Y becomes Y.
        If Mid(Flags, 9, 1) = "Y" Then
            Mid(Flags, 9, 1) = "N"
        Else : Mid(Flags, 9, 1) = "Y"
        End If
        Call PutxFlags()
        Call DoFlagSettings()
    End Sub

    Private Sub ToolStrip_MemChapt_Click(sender As Object, e As EventArgs) Handles ToolStrip_MemChapt.Click, Menu_MemChap.Click
        Call MembershipChapter()
        Call DoFlagSettings()
    End Sub
    Private Sub ToolStripSeqLocking_Click(sender As Object, e As EventArgs) Handles ToolStripSeqLocking.Click, Menu_Locking.Click
        '*
        '*   Code to open the Lock Sequences screen and set teh lock button colour
        '*
        Dim TestLock As Boolean = True

        Xloc = Me.Location.X
        Yloc = Me.Location.Y
        Frm_SequenceLocking.ShowDialog()
        ' SetLockImage returning True means the sequences are locked, which is recorded in Slock
        ' as "Y".
        If SetLockImage(Pbx_Lock) = TestLock Then
            Slock = "Y"
        Else : Slock = "N"
        End If
        Call SeqLock()
    End Sub

#End Region

    Private Sub LockBtn_SetImage() Handles Me.Shown
        SetLockImage(Pbx_Lock)
    End Sub

    Private Sub Frm_JudgeAllocate_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' All layout values are fixed offsets from the form height. At a height of 700, Pan_Bottom
        ' sits at y 535 and LstV_JdgSeq is 295 pixels tall.
        Pan_Bottom.Location = New Point(0, Me.Height - 165)
        Pan_MidSub.Location = New Point(2, Me.Height - 345)
        Pan_Middle.Height = Me.Height - 288
        LstV_JdgReg.Height = Me.Height - 388
        LstV_JdgSeq.Height = Me.Height - 405
        LstV_AstReg.Height = Me.Height - 388
    End Sub

    Private Sub LockBtn_FlipStatus() Handles Pbx_Lock.Click
        '*
        '*   Set and Set Lock image for Access to Sequence panel.
        '*
        Dim TestLock As Boolean = True

        Call FlipSequenceLock()
        If SetLockImage(Pbx_Lock) = TestLock Then
            Slock = "Y"
        Else : Slock = "N"
        End If
        Call SeqLock()
        ' Changing the lock counts as a change, so saving or closing will write the panel.
        IsUpdated = True
    End Sub
End Class
