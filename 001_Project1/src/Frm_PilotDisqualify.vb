Option Explicit On


Imports System.Threading
Imports System.Runtime.InteropServices
Imports System.ComponentModel

''' <summary>
''' Files or removes a pilot's disqualification in one sequence, as one contest-file record per
''' sequence and pilot, and prints the report of those records.
''' </summary>
Public Class Frm_PilotDisqualify

    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' RestartHere is 1 while the report continues onto another page, and 0 when a new job or copy
    ''' starts.
    ''' </summary>
    Friend RestartHere As Integer
    Private RestartSeq As Integer
    Private RestartPilot As Integer
    Friend nseq As Integer
    ''' <summary>
    ''' Holds PilotNumber as it was when the form opened or the sequence last changed. It is
    ''' restored on close.
    ''' </summary>
    Friend CurrentPilotNumber As Integer
    ''' <summary>
    ''' Upper limit for the figure number box, taken from RawShtInf(0, 1).
    ''' </summary>
    Friend NumFigs As Integer
    Friend SeqToUse As String
    ''' <summary>
    ''' "Normal", "Disqualified" or "Reinstated". It drives SetAppearance.
    ''' </summary>
    Friend Status As String
    Friend IsUpdated As Boolean
    ''' <summary>
    ''' True while the pointer is inside the output menu.
    ''' </summary>
    Friend Olist As Boolean
    Friend SeqLocked As Boolean

    '### Releases the mouse capture before printing ##########################################################################
    '########################################################################################################################


    Private Sub Frm_PilotDisqualify_Load(ByVal sender As Object, ByVal e As System.EventArgs) _
          Handles MyBase.Load


        LocateForm(Me, Xloc, 70, Yloc, 35)

        'If we entered from the main menu we will not have a currentpilot  ! ! ! ! ! ! ! !  !
        If PilotNumber = 0 Then
            ' Only when no pilot is current: takes the last pilot saved at Flags position 42.
            GetxFlags()
            ' Reverses the Chr(n + 31) encoding written at Flags position 42, so Chr(36) gives
            ' pilot 5.
            PilotNumber = Microsoft.VisualBasic.Asc(Microsoft.VisualBasic.Mid(Flags, 42, 1)) - 31
        End If


        '*** Allow 1/4 sec. delay when dropdown is triggered *****************************************************************
        Timer_DropList.Interval = 250


        'Save the current pilot number that may have been set in the last called form *** *** 
        CurrentPilotNumber = PilotNumber


        'Default the report name if needed ***************************************************************************************
        RepNameDef = "Disqualified Pilots Report"
        RepNameUsr = GetX("admin_txtdisquals")
        If RepNameUsr = "" Then RepNameUsr = RepNameDef


        '*** Exit if no pilots stored ... ****************************************************************************************
        If PilotCount = 0 Then


            Msg_Text = "No Pilots ..."
            Msg_Text = Msg_Text & "¦There aren't any Pilots in the"
            Msg_Text = Msg_Text & "¦contest file yet - came back later!"
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            ShowMessage(Me)


            'Restore button appearance
            Frm_MainForm.SetMainMenus_FileOpen(sender, e, True)
            'Test and conditionally set the calling form unsaved flag
            Btn_Disqualify.Enabled = False

            ' This only ever raises the mark sheet's unsaved flag. A flag that is already set is
            ' never cleared here.
            If Frm_PilotMarkSheet.IsUpdated = False Then
                Frm_PilotMarkSheet.IsUpdated = Me.IsUpdated
            End If
            Me.IsUpdated = False

            Close() : Exit Sub


        End If

        '*** Allow edit of output title *******************************************************************************************
        Menu_TitleEdit.Text = SetOutputTitleText(Menu_TitleEdit)


        '*** Set flag for group sequences ****************************************************************************************
        ShowComboGroups = False


        '*** Fill the SEQUENCES combo box with the sequence description (he is okay no matter the display sequence) **************
        nseq = 0
        ' nseq is reset to 0 first, so a fill that adds no sequences ends the form below.
        FillSeqGrpCombo(Me, ComboSeq, SeqToUse, nseq, False)


        'Exit if there are no sequences ... ***************************************************************************************
        If nseq = 0 Then AddHandler Shown, AddressOf NoSequences : Exit Sub


        '*** Set flag to normal in case this form was entered from Tally&Total form *****************************************
        Status = "Normal"


        '*** Reset controls ***********************************************************************************
        Txt_DisQualFigNo.Text = ""
        Txt_DisqualReason.Text = ""
        Txt_DisQualFigNo.BackColor = Color.Ivory
        Txt_DisqualReason.BackColor = Color.Ivory
        Btn_Disqualify.Enabled = False
        Menu_Disqualify.Enabled = False
        Btn_ReInstate.Enabled = False
        Menu_ReInstate.Enabled = False


        'Set the combopilots list to the current pilot  **********************************************************************
        PilotNumber = CurrentPilotNumber


        '*** Fire the combo pilot box to display the disqualification table if it exists ***
        Call ComboPilotName_SelectedIndexChanged(sender, e)


        DoFlagSettings()
        SetAppearance()


        ' Loading a stored record into the text boxes raises their TextChanged handlers, which set
        ' IsUpdated. Clearing it stops the opening of the form from counting as an edit.
        IsUpdated = False


        'Wait to display a message until after the form is shown  ************************************************************
        AddHandler Shown, AddressOf NoSequences




    End Sub


    ''' <summary>
    ''' Applies the saved Flags options. Position 71 is the print highlighter, on unless "N".
    ''' Position 87 is the sort order: "N" for number, "L" for level, anything else for title.
    ''' </summary>
    Private Sub DoFlagSettings()


        GetxFlags()


        'Set highlight toolstripmenu text **********************************************************************************
        If Microsoft.VisualBasic.Mid(Flags, 71, 1) <> "N" Then
            Toolstrip_Highlight.Text = "Print highlighter on - click to turn off"
            Menu_Highlight.Text = "Print highlighter on - click to turn off"
            Menu_Highlight.CheckState = CheckState.Checked
            PrintBG = True
        Else
            Toolstrip_Highlight.Text = "Print highlighter off - click to turn on"
            Menu_Highlight.Text = "Print highlighter off - click to turn on"
            Menu_Highlight.CheckState = CheckState.Unchecked
            PrintBG = False
        End If


        '*** Set radio buttons for the sort order to chosen saved value *****************************************************
        Select Case Microsoft.VisualBasic.Mid(Flags, 87, 1)
            Case "N"
                Rad_Number.Checked = True
            Case "L"
                Rad_Level.Checked = True
            Case Else
                Rad_Title.Checked = True
        End Select

        '*** Set the headerstrip colour ******************************************************************************************
        Call SetTheHeaderStripColours(Me)

    End Sub


    ''' <summary>
    ''' Selects the sequence saved at Flags position 12. Falls back to the first item when that
    ''' sequence is not listed.
    ''' </summary>
    Private Sub SetSeqCombo()


        'Test for presence of sequence entries in contest file *** *** 
        Dim xseqs As Integer = ComboSeq.Items.Count
        If xseqs = 0 Then

            'If there are no sequences ***
            Msg_Text = "Oi! ..."
            Msg_Text = Msg_Text & "¦There aren't any sequences yet!"
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            ShowMessage(Me)


            IsUpdated = False
            Me.Close()


        Else

            'Set the combo based on the stored sequence value *** *** *** *** *** 
            GetxFlags()
            Dim xseq As Integer = Microsoft.VisualBasic.Val(Microsoft.VisualBasic.Asc(Microsoft.VisualBasic.Mid(Flags, 12, 1)) - 31)
            ' A stored value below 1 is treated as sequence 1, so the search below always runs.
            If xseq < 1 Then xseq = 1


            '*** If a sequence exists, find the sequence entry in the combo and set it *** ***
            Dim X As Integer = 0
            If xseq > 0 Then
                For X = 0 To ComboSeq.Items.Count - 1
                    ' Characters 4-5 of each sequence item hold its number.
                    If Microsoft.VisualBasic.Val(Microsoft.VisualBasic.Mid(ComboSeq.Items.Item(X).ToString, 4, 2)) = xseq Then Exit For
                Next X
            End If

            'But if it doesn't exist in the contest file, set X to zero - happens if figure deleted  *** *** *** *** *** 
            If X > ComboSeq.Items.Count - 1 Then X = 0


            '*** Set the combo box value *** *** *** *** *** 
            ComboSeq.SelectedIndex = X

        End If


    End Sub


    ''' <summary>
    ''' Rebuilds the pilot list for the selected sequence, keeps the current pilot selected when
    ''' they fly it, and records the sequence in Flags. Characters 4-5 of a sequence item hold its
    ''' number.
    ''' </summary>
    Private Sub ComboSeq_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
           Handles ComboSeq.SelectedIndexChanged


        Dim xpilot As String
        Dim Q As Integer
        Dim PilotInSeq As Boolean = False


        'Store the sequence in a global for other forms  *** *** 
        SequenceNumber = Microsoft.VisualBasic.Val(Microsoft.VisualBasic.Mid(ComboSeq.SelectedItem.ToString, 4, 2))


        'Store the sequence number in the current contest file - so that it can be re-loaded 
        'if the user exits the form or the data ... whatever ... ! 
        GetxFlags()
        ' Uses the same +31 single-character encoding at Flags position 12. Flags is re-read first
        ' so the change is applied to its current contents.
        Mid(Flags, 12, 1) = Microsoft.VisualBasic.Chr(SequenceNumber + 31)
        PutxFlags()


        'Re-read the sequence number from the combo *** 
        SequenceNumber = Microsoft.VisualBasic.Val(Microsoft.VisualBasic.Mid(ComboSeq.SelectedItem.ToString, 4, 2))


        'Set the lock image as required **********************************************************************************************
        SetLockImage(Pbx_Lock)
        ' Repaints now so the new lock image is drawn before the pilot list is rebuilt.
        Me.Refresh()


        '*** Display the sequence type in use ***
        Lab_SeqStyle.Text = SeqTypeText(SequenceNumber)


        '*** Get pilot data for this sequence based on the sequence value *** *** 
        CurrentPilotNumber = PilotNumber
        ComboPilotName.Items.Clear()
        ' Characters 8-10 of the sequence item are compared with each pilot's lev1 and lev2
        ' values. Only active pilots ("A") with a match are listed.
        xpilot = Mid(CStr(ComboSeq.SelectedItem), 8, 3)


        '*** This routine only adds the pilots that are included in the sequence ***
        For Q = 1 To PilotCount
            If GetX("pilot" & Q.ToString.PadLeft(3, "0") & "_active") = "A" Then

                'Find those pilots who fly this sequence ... - check Intermediate and advanced levels ***
                If GetX("pilot" & Q.ToString.PadLeft(3, "0") & "_lev1") = xpilot _
                       Or GetX("pilot" & Q.ToString.PadLeft(3, "0") & "_lev2") = xpilot Then _
                       ComboPilotName.Items.Add(Q.ToString.PadLeft(3, "0") & "  " & GetxSomeName("Pilot", Q))
            End If
        Next Q


        'Set pilot number   *** *** *** *** 
        PilotNumber = CurrentPilotNumber


        'Set the pilot combo  ********************************************************************************************
        If PilotNumber > 0 And ComboPilotName.Items.Count > 0 Then
            ' Item text starts with the zero-padded pilot number, so for "012  name", Left(..., 3)
            ' recovers 12.
            Dim xcount As Integer = ComboPilotName.Items.Count
            Dim X As Integer
            For X = 1 To xcount
                Q = Microsoft.VisualBasic.Val(Microsoft.VisualBasic.Left(ComboPilotName.Items(X - 1).ToString, 3))
                If Q = PilotNumber Then
                    ComboPilotName.SelectedIndex = X - 1
                    Exit For
                End If
            Next X
            ' When the loop finds no match, X ends at xcount + 1, so the first pilot is selected
            ' instead.
            If X > ComboPilotName.Items.Count Then
                ComboPilotName.SelectedIndex = 0
            End If

        ElseIf PilotNumber = 0 And ComboPilotName.Items.Count > 0 Then

            ComboPilotName.SelectedIndex = 0
            NumFigs = 0
            SetAppearance()


        ElseIf ComboPilotName.Items.Count > 0 Then
            ComboPilotName.SelectedIndex = 0
            PilotNumber = Microsoft.VisualBasic.Val(Microsoft.VisualBasic.Left(ComboPilotName.SelectedItem.ToString, 3))

        End If


        'Now fire the pilot ComboBox selected change routine ***
        Call ComboPilotName_SelectedIndexChanged(sender, e)


    End Sub


    ''' <summary>
    ''' Loads any stored record for the selected sequence and pilot into the boxes and sets Status.
    ''' Load, the sequence handler and both action buttons also call it directly to refresh the
    ''' display after a save.
    ''' </summary>
    Private Sub ComboPilotName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles ComboPilotName.SelectedIndexChanged

        '*** Set text boxes empty *** *** 
        Txt_DisQualFigNo.Text = ""
        Txt_DisqualReason.Text = ""
        FailCode = ""

        Dim z As String
        Dim xfailcode As String = ""
        Dim failreason As String = ""
        Dim failfig As String = ""


        '*** Determine the selected sequence number ***
        If Trim(ComboSeq.SelectedItem.ToString) > "" Then
            SequenceNumber = Microsoft.VisualBasic.Val(Microsoft.VisualBasic.Mid(ComboSeq.SelectedItem.ToString, 4, 2))
        Else
            SequenceNumber = 0
        End If


        '*** Get and store the pilot number ***
        If Not ComboPilotName.SelectedIndex < 0 Then

            If Trim(ComboPilotName.SelectedItem.ToString) > "" Then

                PilotNumber = Microsoft.VisualBasic.Val(Microsoft.VisualBasic.Left(ComboPilotName.SelectedItem.ToString, 3))


                'Store the pilot number in the current contest file *** *** 
                'so that the sheet will return to the same pilot when it is called up again
                'Even if the Owner exits the data entry routines
                GetxFlags()
                ' The pilot number is stored as one character with code number + 31, so pilot 5 is
                ' stored as Chr(36). Load reverses this with Asc - 31.
                Mid(Flags, 42, 1) = Microsoft.VisualBasic.Chr(PilotNumber + 31)
                PutxFlags()


            Else
                PilotNumber = 0
            End If

        End If


        '*** Fill the rawshtinf array with the pilot / sequence values ***
        If SequenceNumber > 0 And PilotNumber > 0 Then

            'This routine sets the rawshtinf values and returns the total number of figures flown by * 
            SetRawShtInf(SequenceNumber, PilotNumber)
            ' After SetRawShtInf, RawShtInf(0, 1) holds the figure count. It becomes the upper
            ' limit for the figure number box.
            NumFigs = Microsoft.VisualBasic.Val(RawShtInf(0, 1))


            '*** Format the disqualify fail code (if it exists) for this sequence / pilot combo *** *** 
            z = GetX("disqual" & SequenceNumber.ToString.PadLeft(2, "0") & "_p" _
                        & PilotNumber.ToString.PadLeft(3, "0"))

            'If there is an entry for this sequence/pilot combination ...
            If z > "" Then
                ' The record is two code digits followed by the reason, so "07Out of box" gives
                ' code 7 and reason "Out of box". Val drops the leading zero, so the code is held
                ' here as "7" and padded back to two digits for FailCode.
                xfailcode = Microsoft.VisualBasic.Val(Microsoft.VisualBasic.Left(z, 2))
                ' Codes above 20 are reinstatements stored as figure plus 50, so "57" puts 7 in
                ' the figure box. For codes of 20 and below, PilotStatus fills the figure box
                ' instead.
                If Val(xfailcode) > 20 Then
                    failfig = Val(xfailcode) - 50
                End If
                failreason = Microsoft.VisualBasic.Right(z, Microsoft.VisualBasic.Len(z) - 2)
                Txt_DisQualFigNo.Text = failfig
                Txt_DisqualReason.Text = failreason
                FailCode = xfailcode.PadLeft(2, "0") & failreason
                ' OK is set True here only when a record exists for this sequence and pilot. The
                ' status branch below tests it.
                OK = True
            End If

        End If


        '*** Set the pilot status for this combination based on his disqualification status ***
        If OK = False Then
            Status = "Normal"
            PilotStatus("", "")
            SetAppearance() ' the boxes follow the lock of the sequence now chosen
        Else
            PilotStatus(xfailcode, failreason)


            'Set Appearance on form basis   ****************************
            SetAppearance()
            ' Writing the stored record into the boxes raised TextChanged and set IsUpdated.
            ' Clearing it stops the stored text counting as an unsaved edit.
            IsUpdated = False
            Txt_DisqualReason.Focus()
            'Allows addition to text in the box without highlighting the existing text
            Txt_DisqualReason.SelectionStart = Txt_DisqualReason.Text.Length


        End If


    End Sub


    ''' <summary>
    ''' KeyPreview is set on the form, so these shortcuts work whichever control has focus.
    ''' </summary>
    Private Sub AnyTime_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
          Handles Me.KeyDown


        'Handle the keyboard functions for output ********************************************************************************
        Select Case HandleKeyDownResponse(sender, e)
            Case "Preview"
                Output_Preview_Click(sender, e)
            Case "Dialog"
                ' The string "dialog" stands in for the sender because Output_Print_Click tests
                ' sender.ToString for that word.
                Output_Print_Click("dialog", e)
            Case "Print"
                Output_Print_Click(sender, e)
            Case "Help!"
                ShowHelpPage(Me.Name.ToString)
        End Select


    End Sub


    ''' <summary>
    ''' Handles both highlighter menu items. DoFlagSettings re-reads Flags, so both captions and
    ''' PrintBG follow the new setting.
    ''' </summary>
    Private Sub Menu_Highlight_Click(ByVal sender As Object, ByVal e As EventArgs) _
          Handles Menu_Highlight.Click, Toolstrip_Highlight.Click

        Highlighter_Setting()
        Call DoFlagSettings()

    End Sub


    ''' <summary>
    ''' Runs once, on the first Shown event, so the message appears over the visible form. The
    ''' handler removes itself first.
    ''' </summary>
    Private Sub NoSequences(ByVal sender As Object, ByVal e As EventArgs)

        RemoveHandler Shown, AddressOf NoSequences


        'If there are no sequences available, exit *** *** *** *** *** *** *** *** *** *** *** *** *** *** *** *** *** 
        If nseq = 0 Then

            '*** Inform the user ***
            Msg_Text = "Not yet ..."
            Msg_Text = Msg_Text & "¦There are no sequences established"
            Msg_Text = Msg_Text & "¦yet so this feature can't be used."
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            ShowMessage(Me)


            '*** Close *** *** 
            IsUpdated = False
            Me.Close()
        End If


    End Sub


    ''' <summary>
    ''' Val("") is 0, so an empty box passes. An out-of-range value is replaced by NumFigs. That
    ''' assignment raises this handler again with an in-range value, so it does not loop.
    ''' </summary>
    Private Sub Txt_DisQualFigNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
         Handles Txt_DisQualFigNo.TextChanged

        '*** Validate the entry ***
        If Val(Txt_DisQualFigNo.Text) < 0 Or Val(Txt_DisQualFigNo.Text) > NumFigs Then


            ' With NumFigs 14, an entry of 17 becomes 14. With NumFigs 0, every non-zero entry
            ' becomes 0.
            Txt_DisQualFigNo.Text = CStr(NumFigs)


            Dim msgtxt As String
            If NumFigs = 0 Then
                msgtxt = "There are no figure K-factors stored for this pilot!  "
            Else
                msgtxt = "Valid figure numbers are 1-" & CStr(NumFigs) & "!  "

            End If


            Msg_Text = "Bad entry ..."
            Msg_Text = Msg_Text & "¦" & msgtxt
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            ShowMessage(Me)


        End If


        '*** Flag as updated ***
        IsUpdated = True


        '*** Set the appearance on the entry basis ***
        SetAppearance()


    End Sub


    Private Sub Txt_DisqualReason_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                 Handles Txt_DisqualReason.TextChanged


        ' 90 matches the reason box MaxLength, so 25 typed characters shows "chrs. remaining: 65".
        Lab_ChrsLeft.Text = "chrs. remaining: " & CStr(90 - Microsoft.VisualBasic.Len(Txt_DisqualReason.Text))
        Lab_ChrsLeft.Refresh()
        IsUpdated = True


        '*** Set the appearance on the entry basis ***
        Btn_Disqualify.Enabled = True
        ' SetAppearance runs next and may disable these again. The final state depends on Status
        ' and the entry checks there.
        Menu_Disqualify.Enabled = True
        SetAppearance()


    End Sub


    ''' <summary>
    ''' Sets Status, the box colours and the status text from a stored code. An empty code means
    ''' Normal. Codes 0-20 mean Disqualified, where the code is the figure and 0 means no figure was
    ''' involved. Any higher code means Reinstated.
    ''' </summary>
    Private Sub PilotStatus(ByVal tx1 As String, ByVal tx2 As String)

        '0==Normal, not disqualified or reinstated return 
        '1==Disqualified
        '2==reinstated


        If tx1 = "" Then

            Status = "Normal"
            Txt_DisQualFigNo.BackColor = Color.Ivory
            Txt_DisqualReason.BackColor = Color.Ivory
            Lab_PilotStatus.Text = "Select a Pilot to review the status"


            '*** Set buttons & menu appearance  *** *** *** *** *** *** *** *** *** *** *** *** *** *** *** *** *** *** ***
            Btn_Disqualify.Enabled = False
            Btn_ReInstate.Enabled = False


        ElseIf Microsoft.VisualBasic.Val(tx1) < 21 Then
            'Disqualification is with code 20 or less ***
            Status = "Disqualified"
            Txt_DisQualFigNo.BackColor = Color.FromArgb(255, 192, 192)
            Txt_DisqualReason.BackColor = Color.FromArgb(255, 192, 192)


            Txt_DisQualFigNo.Text = tx1
            Txt_DisqualReason.Text = tx2
            Lab_PilotStatus.Text = "Status:  This Pilot is DISQUALIFIED in this sequence"


            '*** Set buttons & menu appearance  *** *** *** *** *** *** *** *** *** *** *** *** *** *** *** *** *** *** ***
            Btn_Disqualify.Enabled = False
            Btn_ReInstate.Enabled = True

        Else
            'Disqualification has been reinstated, ie. expunged from the record with a code higher than 20 ***
            Status = "Reinstated"
            Txt_DisQualFigNo.BackColor = Color.FromArgb(192, 255, 192)
            Txt_DisqualReason.BackColor = Color.FromArgb(192, 255, 192)
            Lab_PilotStatus.Text = "Status:  This Pilot is NOT disqualified in this sequence"


            '*** Set buttons & menu appearance  *** *** *** *** *** *** *** *** *** *** *** *** *** *** *** *** *** *** ***
            Btn_Disqualify.Enabled = True
            Btn_ReInstate.Enabled = False


        End If


    End Sub

    ''' <summary>
    ''' Decides which entry controls and actions are enabled, first from Status and then from the
    ''' pilot-in-sequence check. The second step wins where they differ.
    ''' </summary>
    Private Sub SetAppearance()


        Dim x As String = Trim(Txt_DisQualFigNo.Text)
        Dim y As String = Trim(Txt_DisqualReason.Text)
        Dim z As String = ""
        Dim pilotText As String = ""


        'Set the lock image as required ***
        SetLockImage(Pbx_Lock)


        'Test the status of the selected pilot / sequence & set the colour of the text boxes accordingly ***
        If Trim(ComboSeq.SelectedItem.ToString) > "" Then z = Trim(ComboSeq.SelectedItem.ToString)
        If ComboPilotName.SelectedIndex > -1 Then pilotText = Trim(ComboPilotName.SelectedItem.ToString)

        '*** Test the sequence flag and whether all entries are present ***
        Dim PilotInSeqCode As Integer
        ' When SeqDesc(8, n) is "Y" for the selected sequence, every entry box and both actions
        ' are disabled, whatever Status says. This check runs after the Status block and overrides
        ' it.
        If SeqDesc(8, Microsoft.VisualBasic.Val(Microsoft.VisualBasic.Mid(ComboSeq.SelectedItem.ToString, 4, 2))) = "Y" Then
            PilotInSeqCode = 0
        ElseIf x = "" Or y = "" Or z = "" Or pilotText = "" Then
            PilotInSeqCode = 1
        Else
            PilotInSeqCode = 3
        End If

        Select Case Status
            Case "Normal"

                '*** Set buttons & menu appearance  *** *** *** *** *** *** *** *** *** *** *** *** *** *** *** *** *** *** ***
                Btn_Disqualify.Enabled = False
                Menu_Disqualify.Enabled = False
                Btn_ReInstate.Enabled = False
                Menu_ReInstate.Enabled = False


                'Disable the sub options until both text boxes are entered *** *** 
                If x > "" And y > "" Then
                    ' In the Normal state, Disqualify becomes available once both boxes hold
                    ' text.
                    Btn_Disqualify.Enabled = True
                    Menu_Disqualify.Enabled = True
                End If

            Case "Disqualified"

                '*** Set buttons & menu appearance  *** *** *** *** *** *** *** *** *** *** *** *** *** *** *** *** *** *** ***
                Btn_Disqualify.Enabled = False
                Menu_Disqualify.Enabled = False
                Btn_ReInstate.Enabled = True
                Menu_ReInstate.Enabled = True


            Case Else

                '*** Set buttons & menu appearance  *** *** *** *** *** *** *** *** *** *** *** *** *** *** *** *** *** *** ***
                Btn_Disqualify.Enabled = True
                Menu_Disqualify.Enabled = True
                Btn_ReInstate.Enabled = False
                Menu_ReInstate.Enabled = False

        End Select


        'Set the apaerance on a pilot-in-seq basis ***
        Select Case PilotInSeqCode

            Case 0  'Sequence flag is set
                Lab_DisqualFigNo.Enabled = False
                Txt_DisQualFigNo.Enabled = False
                Lab_DisqualReason.Enabled = False
                Txt_DisqualReason.Enabled = False
                Btn_Disqualify.Enabled = False
                Menu_Disqualify.Enabled = False
                Btn_ReInstate.Enabled = False
                Menu_ReInstate.Enabled = False


            ' Missing entries block Disqualify but leave ReInstate as the Status block set it.
            Case 1  'Some entries are still missing
                Lab_DisqualFigNo.Enabled = True
                Txt_DisQualFigNo.Enabled = True
                Lab_DisqualReason.Enabled = True
                Txt_DisqualReason.Enabled = True
                Btn_Disqualify.Enabled = False
                Menu_Disqualify.Enabled = False


            Case Else 'All entries are present
                Lab_DisqualFigNo.Enabled = True
                Txt_DisQualFigNo.Enabled = True
                Lab_DisqualReason.Enabled = True
                Txt_DisqualReason.Enabled = True
                'Note - we fall thru & ignore any other situation ***

        End Select

        Me.Refresh()


    End Sub


    ''' <summary>
    ''' Only digits 0-9 (codes 48-57) and backspace (8) reach the box. Anything else is cleared and
    ''' marked handled. Pasted text is not filtered here, but TextChanged still range-checks it.
    ''' </summary>
    Private Sub Txt_DisQualFigNo_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) _
    Handles Txt_DisQualFigNo.KeyPress

        '*** Only allow numbers or backspace ***
        Dim KeyAscii As Integer = Microsoft.VisualBasic.Asc(eventArgs.KeyChar)
        If KeyAscii = 8 Then
        ElseIf KeyAscii < 48 Or KeyAscii > 57 Then
            KeyAscii = 0
        End If


        eventArgs.KeyChar = Microsoft.VisualBasic.Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True


        '*** Flag as updated ***
        IsUpdated = True

    End Sub


    ''' <summary>
    ''' Files a disqualification after confirmation. FormClosing also calls it when the user agrees
    ''' to save unsaved edits, so that path asks for the same confirmation.
    ''' </summary>
    Private Sub Btn_Disqualify_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
               Handles Btn_Disqualify.Click, Menu_Disqualify.Click


        '*** Test if fields are empty ***
        If Trim(Txt_DisQualFigNo.Text) = "" Or Trim(Txt_DisqualReason.Text) = "" Then

            Msg_Text = "Not enough info ..."
            Msg_Text = Msg_Text & "¦Please ensure that both textboxes are completed"
            Msg_Text = Msg_Text & "¦before you try to Proceed and save the info."
            Msg_BtnTxt = "OK¦Abort and exit"
            Msg_BtnDlg = "YA"
            Msg_Type = "I"
            If ShowMessage(Me) = "A" Then
                Txt_DisQualFigNo.Text = ""
                Txt_DisqualReason.Text = ""
                Exit Sub
            End If
        End If


        '*** Double -check this is a valid action *** *** *** 
        Msg_Text = "Are you certain?¦"
        Msg_Text = Msg_Text & "¦Please confirm that you are authorised to enforce"
        Msg_Text = Msg_Text & "¦the disqualification of this Pilot.¦"
        Msg_Text = Msg_Text & "¦This normally requires approval from"
        Msg_Text = Msg_Text & "¦the Chief Judge and the Jury President."
        Msg_BtnTxt = "Yes¦No"
        Msg_BtnDlg = "YN"
        Msg_Type = "E"
        ' Any answer other than "Y" leaves without writing the record.
        If ShowMessage(Me) <> "Y" Then Exit Sub


        '*** Save the info that this person is disqualified in the contest file ***
        Dim tx1 As String = "disqual" & SequenceNumber.ToString.PadLeft(2, "0") _
            & "_p" & PilotNumber.ToString.PadLeft(3, "0")
        ' The key is "disqual" plus the two-digit sequence plus "_p" plus the three-digit pilot,
        ' so sequence 3, pilot 12 gives "disqual03_p012". The value is the figure padded to two
        ' digits plus the trimmed reason, so figure 7 is stored as "07..." and reads back as
        ' disqualified while the code stays at 20 or below.
        PutX(tx1, Txt_DisQualFigNo.Text.PadLeft(2, "0") & Trim(Txt_DisqualReason.Text))
        Txt_DisQualFigNo.BackColor = Color.FromArgb(255, 192, 192)
        Txt_DisqualReason.BackColor = Color.FromArgb(255, 192, 192)


        '*** Reload the position of this form - to put it into the same screen position after reload occurs **
        'as form reload sends it to screen 1 of 1, x=0, y=0 ***
        Xloc = Location.X - 75 : Yloc = Location.Y - 45


        'Set the appearance of this pilot/ sequence combination ***
        tx1 = Txt_DisQualFigNo.Text.PadLeft(2, "0")
        Dim tx2 As String = Trim(Txt_DisqualReason.Text)


        ' Switches the buttons to the Disqualified state before the reload below repeats this from
        ' the stored record.
        Call PilotStatus(tx1, tx2)


        IsUpdated = False


        'Disable the Disqualify button until the memory is restarted ***
        Btn_Disqualify.Enabled = False


        '*** Re-Set the combo boxes to the current sequence / pilot ***
        Call ComboPilotName_SelectedIndexChanged(sender, e)

    End Sub


    ''' <summary>
    ''' Writes a reinstatement over the existing record for this sequence and pilot, only after the
    ''' user answers "Y".
    ''' </summary>
    Private Sub Btn_ReInstate_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
          Handles Btn_ReInstate.Click, Menu_ReInstate.Click


        '*** Double-Check before going ahead ***
        Msg_Text = "Are you certain?"
        Msg_Text = Msg_Text & "¦Please confirm that you are authorised to remove"
        Msg_Text = Msg_Text & "¦the existing disqualification."
        Msg_Text = Msg_Text & "¦¦This normally requires approval from"
        Msg_Text = Msg_Text & "¦the Chief Judge and the Jury President."
        Msg_BtnTxt = "Yes¦No"
        Msg_BtnDlg = "YN"
        Msg_Type = "E"
        If ShowMessage(Me) = "Y" Then

            'If reinstated - save in the contest file, but not before fudging the data onto the reason ******************
            ' if the figure number was left empty ***
            If Txt_DisQualFigNo.Text = "" Or Microsoft.VisualBasic.Val(Txt_DisQualFigNo.Text) > Microsoft.VisualBasic.Val(RawShtInf(0, 1)) Then Txt_DisQualFigNo.Text = "0"

            'If reinstated with a zero, add a figure number > 20 to ensure that there IS an entry for this pilot ***
            Dim xcontent As String = CStr(Microsoft.VisualBasic.Val(Txt_DisQualFigNo.Text) + 50).PadLeft(2, "0")

            'Add the reason ***
            xcontent = xcontent & Trim(Txt_DisqualReason.Text)

            'Save the content in the contest file ***
            Dim tx1 As String = "disqual" & SequenceNumber.ToString.PadLeft(2, "0") _
               & "_p" & PilotNumber.ToString.PadLeft(3, "0")
            ' Figure 7 with reason "Jury decision" is stored as "57Jury decision". An empty or
            ' out-of-range figure is stored as 0, giving "50". The record is overwritten rather
            ' than removed, so the report still lists the pilot as reinstated.
            PutX(tx1, xcontent)
            Txt_DisQualFigNo.BackColor = Color.FromArgb(192, 255, 192)
            Txt_DisqualReason.BackColor = Color.FromArgb(192, 255, 192)


            '*** Set the appearance of this pilot/ sequence combination ***
            IsUpdated = False


            '*** Re-Set the combo boxes to the current sequence / pilot ***
            Call ComboPilotName_SelectedIndexChanged(sender, e)
        End If


        '*** Reload the position of this form - to centralise the message ***
        Xloc = Location.X - 75 : Yloc = Location.Y - 45


    End Sub


    ''' <summary>
    ''' Runs on Click, not CheckedChanged, so setting Checked in DoFlagSettings does not re-sort the
    ''' combo.
    ''' </summary>
    Private Sub Rad_Level_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rad_Number.Click, Rad_Level.Click, Rad_Title.Click


        '*** Set the order based on settings passed on each pilot- button press *** *** *** *** *** *** 
        SequenceComboSort(Me, ComboSeq, Rad_Number, Rad_Level, Rad_Title, False)


    End Sub


    ''' <summary>
    ''' On hover, shows the output menu at the button's top-left and starts the 250 ms polling timer
    ''' that hides the menu once the pointer is outside it.
    ''' </summary>
    Private Sub ShowOutputList(ByVal sender As Object, ByVal e As MouseEventArgs) _
          Handles Btn_Output.MouseMove


        If OutputList.Visible = False Then
            OutputList.Show(Btn_Output, 0, 0)
            '*** Trap mouseleave event here ***
            RemoveHandler OutputList.MouseLeave, AddressOf HideOutputList
            AddHandler OutputList.MouseLeave, AddressOf HideOutputList
        End If

        '*** Start the countdown timer going ***
        Timer_DropList.Start()


    End Sub

    ''' <summary>
    ''' The menu stays open while Olist says the pointer is inside it.
    ''' </summary>
    Private Sub HideOutputList(ByVal sender As Object, ByVal e As EventArgs)

        If Olist = True Then Exit Sub


        '*** Stop trapping the mouse-leave event here ***
        RemoveHandler OutputList.MouseLeave, AddressOf HideOutputList
        OutputList.Hide()

    End Sub


    Private Sub Timer_DropList_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_DropList.Tick

        '*** When the mouse leaves the button check the mouse position every xxx msec ***
        CheckMousePos()

        If OutputList.Visible = True And Olist = True Then Exit Sub

        '*** Once the mouse is outside the dropdown, hide it & kill the timer ***
        Timer_DropList.Stop()
        HideOutputList(sender, e)



    End Sub

    Private Sub CheckMousePos()


        If OutputList.Visible = True Then
            ' MousePosition and the dropdown's Bounds are both in screen coordinates, because the
            ' dropdown is its own top-level window.
            If OutputList.Bounds.Contains(MousePosition) = True Then
                Olist = True
                Exit Sub
            Else
                ' Olist is only updated while the menu is visible. Once the menu is hidden, Olist
                ' keeps its last value.
                Olist = False
            End If
        End If


    End Sub


    Private Sub ToolStripLogo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
           Handles ToolStripLogo.Click, Menu_Logo.Click


        '*** Display a dialog to allow the insert/change of the logo for this contest file ***
        Frm_LogoControl.ShowDialog()


    End Sub


    Private Sub Menu_Margins_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Menu_Margins.Click


        '*** Open a dialog to set the margins up ***
        Frm_MainForm.PageSetUpForPrinting(e, New EventArgs)


    End Sub


    Private Sub Menu_Defaults_Click(ByVal sender As Object, ByVal e As EventArgs) _
           Handles Menu_Defaults.Click


        '*** Display the defaults control ***
        Frm_UserSettings.ShowDialog()


        '*** Reset the header strip colour as needed ***
        Call SetTheHeaderStripColours(Me)


    End Sub


    Private Sub Menu_Backup_Click(ByVal sender As Object, ByVal e As EventArgs) _
            Handles Menu_Backup.Click


        '*** make a backup of this ctx file in the 'backups' folder ***
        Call MakeCtxBackup()


    End Sub


    Private Sub ToolStripMenuItem_SequenceLocking_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
          Handles Menu_Locking.Click, SequenceLocking_ToolStripMenuItem.Click


        '*** Set a flag for the sequence locking button image ***
        'Save xloc & yloc as current form locations so that this form can be returned to current position
        Xloc = Me.Location.X : Yloc = Me.Location.Y
        Frm_SequenceLocking.ShowDialog()


        '*** Get the adjusted locked status of this sequence ***
        Call SetLockImage(Pbx_Lock)


    End Sub


    ''' <summary>
    ''' SetAppearance re-reads SeqDesc for the sequence and redraws the lock image after the flip.
    ''' </summary>
    Private Sub LockBtn_FlipStatus() Handles Pbx_Lock.Click


        Call FlipSequenceLock()


        '*** Set the appearnace to match the new state ***
        SetAppearance()


    End Sub


    Private Sub HelpSystem_Click(ByVal sender As Object, ByVal e As EventArgs) _
                Handles Menu_Info.Click, ToolStrip_Help.Click


        '##Only called from a MENU button as the info button was made invisible ###
        '*** Setup the global variables required for showing the help page ***
        Call ShowHelpPage(Me.Name.ToString)


    End Sub


    Private Sub Btn_CloseForm_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Btn_CloseForm.Click


        '*** On Closing, stuff the pertinent stuff back into the cxt file ***
        SaveCtxFile()
        Me.Close()

    End Sub


    ''' <summary>
    ''' Runs for every close. PilotNumber is put back to CurrentPilotNumber, so the calling form
    ''' shows its pilot again.
    ''' </summary>
    Private Sub Frm_PilotDisqualify_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) _
          Handles Me.FormClosing

        If IsUpdated = True Then
            ' Agreeing runs the full Disqualify action, including its own prompts.
            If SaveUpdatesYN() = True Then
                Call Btn_Disqualify_Click(sender, e)
            End If
        End If

        'Re-set the Pilot # so if we return to the calling form it shows the right pilot
        PilotNumber = CurrentPilotNumber


        '*** Remove handlers ***
        RemoveHandler Me.KeyDown, AddressOf Me.AnyTime_KeyDown
        RemoveHandler Shown, AddressOf NoSequences


        'Restore button appearance
        Frm_MainForm.SetMainMenus_FileOpen(sender, e, True)

        '*** Store contest file ***
        SaveCtxFile()

    End Sub

    Private Sub Menu_TitleEdit_Click(sender As Object, e As EventArgs) _
   Handles Menu_TitleEdit.Click

        '*** Edit the report title, or return to default setting etc ***
        Menu_TitleEdit.Text = FlipOutputTitleText(Menu_TitleEdit)

    End Sub

    '##################################################################################################
    '#####  Print-Routines
    '################################################################################################## 

    Private Sub PrintDocument1_Print(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        '*************************** PRINT SUBROUTINE ************************************************************

        ' Build and print template to a virtual display before sending dimensions to the preview box **************
        'Create a resized, table borderless report when borders are suppressed in the printing routine 
        Dim ColPilot As Integer
        Dim ColTeam As Integer
        Dim ColSeq As Integer
        Dim DisqualID As String
        Dim PilotNum As Integer
        Dim SeqNum As Integer
        Dim PilotName As String
        Dim PilotTeam As String
        Dim SeqTitle As String
        Dim SeqDigits As String
        Dim Level As String
        Dim DisqualDetails As String
        Dim PilotsListed As Integer


 ' Each PrintPage call starts here, as does each skipped page via GoTo. Pages outside
 ' PrintFirstPage..PrintLastPage are laid out with Ptf False, so paging stays the same but nothing
 ' is drawn. Once PageCount passes PrintLastPage, Ptf keeps its previous value.
 L1:


        '###################################################################################################################
        '### The Page Logo routine SetPageLogoData gets the data for the page that this code is to be printed on all pages ### 
        '### except the front cover - for which SetFrontPageLogoData gets the data required *************************************
        '### Do both sets of logo data in the 'handles' subs.
        'Check if this page is to be printed
        If PageCount < PrintFirstPage Then
            Ptf = False
        ElseIf PageCount <= PrintLastPage Then
            Ptf = True
        End If
        'If Ptf is true, print.
        If Ptf = True Then Call Page_Logo(sender, e)

        '*** Set the x & y starting positions for the table ***
        'Xadd & Yadd are ADDITIONAL locations to be added to the margin
        'for all following print items. 
        Xadd = 0
        Yadd = 0

        '*** Set column offsets ***
        ColPilot = 230
        ' Each offset marks where the column after the named one starts, in the page's default
        ' hundredths of an inch. Team starts at ColPilot (230), sequence at ColTeam (280) and
        ' level at ColSeq (550).
        ColTeam = 280
        ColSeq = 550

        '*** Suppress title on restart *** *** *** *** 
        SeqTitle = ""

        '*** PRINT AN UNDERLINED TITLE OVER THREE LINES  - IF THIS IS A NEW ROUTINE ***
        'if the remainder of the routine spans more than one page ... 
        'RestartHere tells us that if we have returned here from the print routine, then we've already printed the title 
        If RestartHere = 1 Then
            '*** Do we need to skip the first line - depends on the Page Header Information styles *** *** ***
            If Ptf = True Then Call PageContinued_From(e)
            ' A continued page skips the title block and starts 35 below the continuation header.
            Yadd = Yadd + 35
        Else

            ' Print first line ****
            If Ptf = True Then _
                   e.Graphics.DrawString(RepNameUsr, FntArial_14B, Brushes.Black, PmrgL, PmrgT)

            ' Print second line ***
            Yadd = Yadd + 28
            ' Title lines step down 28, 25, 14, 14 and 14, then 27 more, so on the first page the
            ' column headers start 122 below the top margin.
            If Ptf = True Then _
                   e.Graphics.DrawString(NameEvent & ", " & NameAirfield, FntArial_12R, Brushes.Black, PmrgL, PmrgT + Yadd)

            '*** OC & dates ***
            Yadd = Yadd + 25
            If Ptf = True Then _
                 e.Graphics.DrawString("Organising Club:", FntArial_08R, Brushes.Black, PmrgL, PmrgT + Yadd)
            If Ptf = True Then _
                   e.Graphics.DrawString(NameClub, FntArial_08R, Brushes.Black, PmrgL + 120, PmrgT + Yadd)


            '*** Date(s) ***
            Yadd = Yadd + 14
            If Ptf = True Then _
                  e.Graphics.DrawString("Contest date:", FntArial_08R, Brushes.Black, PmrgL, PmrgT + Yadd)
            If Ptf = True Then _
            e.Graphics.DrawString(NameDateRange, FntArial_08R, Brushes.Black, PmrgL + 120, PmrgT + Yadd)


            '*** CD ***
            Yadd = Yadd + 14
            If Ptf = True Then _
                   e.Graphics.DrawString("Contest Director:", FntArial_08R, Brushes.Black, PmrgL, PmrgT + Yadd)
            If Ptf = True Then _
                   e.Graphics.DrawString(NameCD, FntArial_08R, Brushes.Black, PmrgL + 120, PmrgT + Yadd)


            '*** CJ ***
            Yadd = Yadd + 14
            If Ptf = True Then _
                   e.Graphics.DrawString("Chief Judge:", FntArial_08R, Brushes.Black, PmrgL, PmrgT + Yadd)
            If Ptf = True Then _
                   e.Graphics.DrawString(NameCJ, FntArial_08R, Brushes.Black, PmrgL + 120, PmrgT + Yadd)

            'Suppress sequence title printing on re-print ***
            Yadd = Yadd + 27

        End If

        '*** Get the sequence data ***
        SeqData()


        '*** Print column headers *** *** *** 
        If Ptf = True Then _
               e.Graphics.DrawString("Pilot", FntArial_08I, Brushes.Black, PmrgL, PmrgT + Yadd)
        If Ptf = True Then _
               e.Graphics.DrawString("Team", FntArial_08I, Brushes.Black, PmrgL + ColPilot, PmrgT + Yadd)
        If Ptf = True Then _
                  e.Graphics.DrawString("Sequence number and title", FntArial_08I, Brushes.Black, PmrgL + ColTeam, PmrgT + Yadd)
        If Ptf = True Then _
                 e.Graphics.DrawString("Level", FntArial_08I, Brushes.Black, PmrgL + ColSeq, PmrgT + Yadd)


        '*** Incremental add to y value ***
        Yadd = Yadd + 18


        '*** Loop thru the sequences in index order ***
        If RestartHere = 0 Then RestartSeq = 1 : RestartPilot = 0
        For SeqNum = RestartSeq To UBound(SeqDesc, 2)

            '*** Loop thru the pilot entries ***
            For PilotNum = If(SeqNum = RestartSeq, RestartPilot, 0) To PilotCount - 1

                '*** Set the disqual ID for this pilot and sequence ***
                DisqualID = "disqual" & SeqNum.ToString.PadLeft(2, "0") & "_p" & (PilotNum + 1).ToString.PadLeft(3, "0")

                '*** Get the disqual data or a null ***
                DisqualDetails = CStr(GetX(DisqualID))



                '*** Print pilot data only if there is a disqual record *** *** *** *** *** *** *** 
                If DisqualDetails > "" Then

                    ' PilotsListed counts every record, disqualified or reinstated. The "no
                    ' disqualified Pilots" line appears only when there are none of either.
                    PilotsListed += 1

                    ' PilotNum runs from 0, so the pilot's own number is PilotNum + 1 in every key
                    ' and lookup.
                    PilotName = GetxSomeName("Pilot", (PilotNum + 1))
                    PilotTeam = CStr(GetX("pilot" & (PilotNum + 1).ToString.PadLeft(3, "0") & "_nat"))

                    '*** Get data from the sequence table *** *** *** *** *** *** *** *** *** *** *** 
                    Level = SeqDesc(2, SeqNum)
                    ' Two spaces go after the third character of the level text, so "ABCdef"
                    ' prints as "ABC  def". A level shorter than three characters makes Insert
                    ' throw.
                    Level = Level.Insert(3, "  ")


                    '*** Format the disqual text *** *** *** *** *** *** *** *** *** *** *** 
                    Dim Explanation As String
                    Dim DisqOrReinCode As String

                    '*** Test for reinstated code ***
                    ' disqualified = 00-20
                    ' reinstated = 50-70 ...

                    DisqOrReinCode = Microsoft.VisualBasic.Mid(DisqualDetails, 1, 2)
                    Dim DisqOrRein As String
                    ' This is a string comparison, so codes "50" to "99" count as reinstated. 50
                    ' is taken off before printing, so "57" prints as Figure-7.
                    If DisqOrReinCode > "49" Then
                        DisqOrReinCode = CStr(Microsoft.VisualBasic.Val(DisqOrReinCode) - 50)
                        DisqOrRein = "Reinstated"
                    Else
                        DisqOrRein = "Disqualified"

                    End If

                    'Include the figure number only if one is given
                    If Microsoft.VisualBasic.Val(DisqOrReinCode) > 0 Then

                        'If a valid figure number is present, include the figure number ***
                        DisqOrRein = DisqOrRein & " in Figure-" & CStr(Val(DisqOrReinCode)) & ":   "
                    Else
                        ' Code 0 means no figure was involved, so only the verdict and the reason
                        ' are printed, e.g. "Disqualified:   reason".
                        DisqOrRein = DisqOrRein & ":   "

                    End If


                    ' The reason text is everything after the two code digits.
                    Explanation = DisqOrRein & Microsoft.VisualBasic.Right(DisqualDetails, Microsoft.VisualBasic.Len(DisqualDetails) - 2)


                    ' Sequence 3 prints as "03  " followed by SeqDesc(0, 3).
                    SeqDigits = CStr(SeqNum).PadLeft(2, "0") & "  " & SeqDesc(0, SeqNum)


                    '*** Print the pilot's info if there is an entry for him/her in the disqualification table ***
                    If Ptf = True Then _
                    e.Graphics.DrawString(PilotName, FntArial_09R, Brushes.Black, PmrgL, PmrgT + Yadd)
                    If Ptf = True Then _
                           e.Graphics.DrawString(PilotTeam, FntArial_09R, Brushes.Black, PmrgL + ColPilot, PmrgT + Yadd)
                    If Ptf = True Then _
                           e.Graphics.DrawString(SeqDigits, FntArial_09R, Brushes.Black, PmrgL + ColTeam, PmrgT + Yadd)
                    If Ptf = True Then _
                         e.Graphics.DrawString(Level, FntArial_09R, Brushes.Black, PmrgL + ColSeq, PmrgT + Yadd)

                    ' Each entry takes 18 for the data line plus 26 for the explanation, 44 in
                    ' all.
                    Yadd = Yadd + 18

                    '*** Print the disqualify text *** *** *** *** *** *** *** *** *** *** *** *** *** *** *** *** *** 
                    If Ptf = True Then
                        If Explanation.StartsWith("D") Then
                            'Bold text if the entry starts with a "D"
                            e.Graphics.DrawString(Explanation, FntArial_09B, Brushes.Black, PmrgL + 15, PmrgT + Yadd)
                        Else
                            'Italic text otherwise
                            e.Graphics.DrawString(Explanation, FntArial_09I, Brushes.Black, PmrgL + 15, PmrgT + Yadd)
                        End If
                    End If

                    'Incremental y for the next space for sequence name title ***
                    Yadd = Yadd + 26

                    '*** Restart if required  *** *** *** *** *** *** *** *** *** *** *** *** *** *** *** *** *** *** ***
                    If PrintMaxHeight - Yadd < 150 Then

                        'Do we need to print the page ending ... at the foot of the current page?
                        Yadd = Yadd + 25
                        ' The page breaks when less than 150 of PrintMaxHeight remains.
                        ' RestartHere = 1 makes the next page print the continuation header
                        ' instead of the title.
                        RestartHere = 1
                        RestartSeq = SeqNum : RestartPilot = PilotNum + 1
                        If Ptf = True Then Call PageContinued_On(e)


                        '*** Test if page is required ***
                        If Ptf = False Then

                            'Page is not required - prepare for next page scan
                            PageCount += 1 : GoTo L1
                        End If


                        'Page is required - check if it should be printed ***
                        PageCount += 1


                        '*** Ensure multiple copies have diiferent basis *** *** 
                        If PageCount <= PrintLastPage Then
                            ' While later pages are still in the requested range, the job
                            ' continues on a new page.
                            e.HasMorePages = True : Exit Sub
                        End If


                        '*** Print multiple copies if needed ***
                        If PrintCopy < PrintCopies Then
                            PrintCopy += 1

                            '*** But don't restart at the beginning of THIS copy ***
                            PageCount = 1
                            ' A new copy starts again from page 1 with the full title.
                            RestartHere = 0
                            e.HasMorePages = True
                        Else
                            e.HasMorePages = False
                        End If
                        Exit Sub
                    End If

                End If

            Next
        Next


        'If no disqualified pilots were listed, say so ##########################
        If PilotsListed = 0 And RestartHere = 0 Then
            Yadd = Yadd + 5
            If Ptf = True Then _
                  e.Graphics.DrawString("There are no disqualified Pilots in this contest.", FntArial_09R, Brushes.Black, PmrgL, PmrgT + Yadd)
            Yadd = Yadd + 5
        End If

        Yadd = Yadd + 15
        FooterType = 1 : FooterOfst = 0 : CalcType = "" : FooterBuild("") : Call FooterPrint(sender, e)


        '*** Are we printing multiple copies? *** 
        PrintCopy = PrintCopy + 1
        ' Another copy starts from page 1 while PrintCopy, just incremented, is still within
        ' PrintCopies.
        If PrintCopy <= PrintCopies Then

            '*** INIT PAGE COUNT *** 
            RestartHere = 0 : PageCount = 1
            e.HasMorePages = True : Exit Sub
        Else
            e.HasMorePages = False : Exit Sub
        End If

        '##################################################################################################################
        '*** End of print section #########################################################################################
        '##################################################################################################################

    End Sub

    ''' <summary>
    ''' Refuses to preview while IsUpdated is set. The entry must be filed first.
    ''' </summary>
    Private Sub Output_Preview_Click(ByVal sender As Object, ByVal e As EventArgs) _
         Handles OutputPreview.Click, ToolStrip_Preview.Click, Menu_Preview.Click


        '*** Test if this form contains unsaved data ***
        If IsUpdated = True Then

            Msg_Text = "This info is not saved ..."
            Msg_Text = Msg_Text & "¦You must Proceed and save this info"
            Msg_Text = Msg_Text & "¦before you continue with the Preview."
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            ShowMessage(Me)

            '*** If no unsaved data ***
        Else


            '*** Do you want to save first? ***
            If IsUpdated = True Then
                If SaveUpdatesYN() = True Then
                    Call Btn_Disqualify_Click(sender, e)
                End If
            End If


            '*** Get the report name ***
            ReviewReportTitle("admin_txtdisquals")


            '*** Allow edit of output title *******************************************************************************************
            Call SetOutputTitleText(Menu_TitleEdit)


            '*** Exit if no report name setting ***
            If OK = False Then Exit Sub


            '*** Set the Paper orientation ***
            SetPortrait(PrintDocument1)
            OK = True


            '*** Tell the preview form which printdocument to use ***
            Frm_PreviewSheet.PrintPrevCtrl.Document = PrintDocument1
            ' Failures from the preview, or from the print it triggers, are reported through
            ' PreviewFail instead of propagating.
            Try

                '*** Show the preview form modally ***
                Frm_PreviewSheet.ShowDialog()


                '*** The preview dialog signals what action to take ***
                Select Case PreviewToPrint

                    Case "Default"

                        'Print the preset printer, setup in the globals user settings ***
                        PrintTheJob(SkipDialog, PrintDocument1, PrintDialog1, "Y", True)


                    Case "PrintDialog"

                        '*** Use the standard windows print dialog ***
                        If OK = True Then
                            ' On "PrintDialog", the settings held in PSet are applied before
                            ' printing.
                            PrintDocument1.PrinterSettings = PSet.PrinterSettings
                            PrintDocument1.Print()
                        End If

                End Select


            Catch ex As Exception

                '*** Report the preview failure ***
                PreviewFail(ex)


            End Try


        End If


    End Sub

    ''' <summary>
    ''' For menu items, sender.ToString returns the item's Text, so any item whose caption contains
    ''' lowercase "dialog" opens the print dialog. AnyTime_KeyDown passes the string "dialog" to get
    ''' the same effect. Changing those captions changes which path runs.
    ''' </summary>
    Private Sub Output_Print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
          Handles OutputPrint.Click, Output_PrintDialog.Click, Menu_PrintDialog.Click, Menu_Print.Click, ToolStrip_Print.Click, ToolStrip_PrintDialog.Click


        '*** Test if this form contains unsaved data ***
        If IsUpdated = True Then

            Msg_Text = "This info is not saved ..."
            Msg_Text = Msg_Text & "¦You must Proceed and save this info"
            Msg_Text = Msg_Text & "¦before you continue with the Preview."
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            ShowMessage(Me)


            '*** If no unsaved data ***
        Else

            '*** Do you want to save first? ***
            If IsUpdated = True Then
                If SaveUpdatesYN() = True Then
                    Call Btn_Disqualify_Click(sender, e)
                End If
            End If


            '*** Get the report name ***
            ReviewReportTitle("admin_txtdisquals")


            '*** Allow edit of output title *******************************************************************************************
            Call SetOutputTitleText(Menu_TitleEdit)


            '*** Exit if no report name setting ***
            If OK = False Then Exit Sub


            '*** SET THE PAPER ORIENTATION ***
            SetPortrait(PrintDocument1)
            OK = True


            '*** Test which print dialog option has been chosen ***
            If sender.ToString.Contains("dialog") Then
                '*** Bring up the windows print dialog (or Preview dialog) ***
                PrintDialogShow(SkipDialog, PrintDocument1, PrintDialog1)
            Else
                '*** Use the preferred printer setting ***
                PSet.PrinterSettings.PrinterName = GetDefaultPrinter()
            End If


            'If ok = false, exit. Otherwise print ... ! ***
            If OK = True Then _
            PrintTheJob(SkipDialog, PrintDocument1, PrintDialog1, Microsoft.VisualBasic.Mid(Flags, 4, 1), False)

        End If


    End Sub

    ''' <summary>
    ''' Runs at the start of every print or preview job, so page count and restart state always
    ''' begin fresh. SkipDialog is consumed here: when set, it is cleared and no dialog appears.
    ''' Otherwise, cancelling the dialog cancels the job.
    ''' </summary>
    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint


        '*** Release the mouse capture before printing **********************************
        ReleaseCapture()


        '*** Reset the page count ***
        PageCount = 1


        '*** RESET RESTART-FLAG ***
        RestartHere = 0


        '*** Set the print dialog  ***
        If SkipDialog = True Then SkipDialog = False : Exit Sub
        With PrintDialog1
            .AllowPrintToFile = False
            .Document = PrintDocument1
            If .ShowDialog <> Windows.Forms.DialogResult.OK Then e.Cancel = True
        End With


    End Sub

    Private Sub PrintDocument1_EndPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.EndPrint


        '!!! ENABLE SCREEN TIMERS AS THIS PROGRAMME IS NOT !!! 
        '!!! BEING USED DURING PRINTING as long as we are not printing a Preview  ***
        Frm_PreviewSheet.StartTimer()

    End Sub


End Class
