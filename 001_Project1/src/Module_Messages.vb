''' <summary>
''' Builds and shows the program's standing messages. Most routines write the shared Msg_Text,
''' Msg_BtnTxt, Msg_BtnDlg and Msg_Type fields, then pass control to ShowMessage. ShowMessage opens
''' Frm_MsgBox and turns the dialog result into a one-letter Reply. ShowMessage takes no text or
''' button parameters, so those fields must be set before it is called. Answers come back either as
''' the returned letter or through the shared OK flag that several routines reset and set.
''' </summary>
Module Module_Messages

#Region "Standing Messages"
    ' +++++ General subroutines +++++

    ' This module contains all of the standing messages for DRARATIA
    ' When a message is required there is only one line of code necessary; Sample:
    '   CantWorkProperlyMsg()   
    ' The Message itself can include the following items:
    ' 1) {CONDITIONS}, used to explain the problem; then
    ' 2) {ACTIONS}, to explain what the user needs to do. Sample:
    '   "¦There is some text concerning the CONDITIONS.¦" & _
    '   "¦There are measures that you may have to take¦" & _
    '   "as part of the ACTION(S) required.¦"
    ' Note the "¦" symbol after the end of each sentence (or before the beginning of a sentence) 
    ' this tells the routine to start a new line.

    Public Function ShowMessage(Optional ThisForm As Form = Nothing)
        ' ShowMessage returns the Reply letter as an untyped Object. A fresh Frm_MsgBox is created
        ' on every call and disposed before returning, whichever branch runs.
        Dim Msg As New Frm_MsgBox
        Select Case Msg_Type
            ' Type "M" shows the form's default instance without waiting, not the new Msg object.
            ' Control returns at once, and Reply keeps whatever letter the previous modal message
            ' left in it.
            Case "M"
                Frm_MsgBox.Show()
            Case Else
                ' Any other type waits modally, with ThisForm as owner; Nothing gives no explicit
                ' owner. Each listed DialogResult maps to its initial letter, e.g.
                ' DialogResult.Yes gives "Y". A result not listed here, such as None, leaves Reply
                ' unchanged.
                Select Case Msg.ShowDialog(ThisForm)
                    Case Windows.Forms.DialogResult.OK
                        Reply = "O"
                    Case Windows.Forms.DialogResult.Cancel
                        Reply = "C"
                    Case Windows.Forms.DialogResult.Abort
                        Reply = "A"
                    Case Windows.Forms.DialogResult.Retry
                        Reply = "R"
                    Case Windows.Forms.DialogResult.Ignore
                        Reply = "I"
                    Case Windows.Forms.DialogResult.Yes
                        Reply = "Y"
                    Case Windows.Forms.DialogResult.No
                        Reply = "N"
                End Select
        End Select
        Msg.Dispose()
        Return Reply
    End Function

    ''' <summary>
    ''' A single-button notice; the reply from ShowMessage is discarded.
    ''' </summary>
    Public Function GetV4fileTranslated() As Boolean

        Msg_Text = "Target v4 resource file conversion to DRARATIA v5 is required ..."
        Msg_Text &= "¦To retrieve this data you must first close your v5 contest file,"
        Msg_Text &= "¦then Open the target v4 file to create a new file in v5 format."
        Msg_Text &= "¦This will be stored in your DRARATIA file system as a v5 '.ctx' file.¦"
        Msg_Text &= "¦You can then re-open your primary contest file and Import"
        Msg_Text &= "¦the data you require from the freshly created v5 file."

        Msg_BtnTxt = "O"
        Msg_BtnDlg = "Y"
        ' Msg_Type "I" sends ShowMessage down its modal branch, so this call waits until the
        ' dialog is closed.
        Msg_Type = "I"
        ShowMessage(Nothing)

    End Function
    ''' <summary>
    ''' Sets the shared message fields for an incomplete Flying Order; no dialog is opened within
    ''' this routine.
    ''' </summary>
    Public Function CantUseIncFoMsg() As Boolean
        ' 10-Oct-2020
        '
        Msg_Text = "Nooo ..."
        Msg_Text &= "¦This function cannot be used with an incomplete Flying Order. Please use"
        Msg_Text &= "¦the Toolbox menu 'Renumber ...' function to resolve any blank lines etc."
        Msg_BtnTxt = "O"
        Msg_BtnDlg = "Y"
        Msg_Type = "I"

    End Function
    ''' <summary>
    ''' Returns "" when every field has non-blank text, otherwise the reply letter from a Yes/No
    ''' dialog, so callers can tell "no warning" apart from the user's choice. CopyString is cleared
    ''' first so a previous reply cannot carry over. Fields holding only spaces count as missing
    ''' because each value is trimmed.
    ''' </summary>
    Public Function ContestFileInfoTest(Trophy As String,
                                        Dates As String,
                                        Club As String,
                                        Sponsor As String,
                                        CdName As String,
                                        SdName As String,
                                        SdEmail As String
                                        )
        '   28-Jun-2014;    Added the ability to continue with missing info.
        '
        CopyString = ""
        If Trim(Trophy) = "" Or
            Trim(Dates) = "" Or
            Trim(Dates) = "" Or
            Trim(Club) = "" Or
            Trim(Sponsor) = "" Or
            Trim(CdName) = "" Or
            Trim(SdName) = "" Or
            Trim(SdEmail) = "" Then

            Dim Msg As String
            Msg = "Some important information is missing!¦"
            Msg &= "¦It is good practice right from the start to ensure that all of the basic"
            Msg &= "¦reference information is present in your DRARATIA contest file.¦"
            ' The Scoring Director paragraph is added only when that name or email is blank; e.g.
            ' SdEmail = "  " trims to "" and adds it even if every other field is filled.
            If Trim(SdName) = "" Or Trim(SdEmail) = "" Then
                Msg &= "¦In particular you should ALWAYS store the name and email address"
                Msg &= "¦of the Scoring Director so that if DRARATIA reports any problems we will"
                Msg &= "¦quickly be able to contact you with technical advice or help.¦"
                Msg &= "¦If there is no email address for the SD we cannot provide help.¦"
            End If
            Msg &= "¦Please fill-in as much information as possible before you Save and"
            Msg &= "¦exit from this form.¦"
            Msg &= "¦Are you sure you want to continue?"
            Msg_Text = Msg
            ' Two captions separated by ¦, matched in count by the two dialog letters "YN".
            Msg_BtnTxt = "Yes, continue¦No, fix it now!"
            Msg_BtnDlg = "YN"
            Msg_Type = "I"

            ' Msg_Type "I" makes the dialog modal, so the letter stored here is the user's actual
            ' answer.
            CopyString = ShowMessage(Nothing)

        End If
        Return CopyString
    End Function
    Public Function NoResultsReportsMsg()
        ' 16-Mar-2019
        Msg_Text = "No Reports are available ..."
        Msg_Text &= "¦No results reports have been set-up yet in this contest file. Use"
        Msg_Text &= "¦the Results Report Designer to make some results reports first."
        Msg_BtnTxt = "O"
        Msg_BtnDlg = "Y"
        Msg_Type = "I"
        ShowMessage(Nothing)
        ' Always returns Nothing; the dialog's reply is not kept.
        Return Nothing
    End Function

    ''' <summary>
    ''' Shown only when ContFileYear is below 14, e.g. 13 shows the notice, while 14 or later skips
    ''' it entirely.
    ''' </summary>
    Public Function Pre_2014_WebDataMsg() As Boolean
        ' 23-Aug-2021; cleaned up for Web-store configurations
        '
        If ContFileYear < 14 Then
            Msg_Text = "An earlier file format ..."
            Msg_Text &= "¦This contest file was created before 2014.  DRARATIA's web report"
            Msg_Text &= "¦references are now held in a revised format, and the Web Store"
            Msg_Text &= "¦Folder details from older files may not be correct.¦ "
            Msg_Text &= "¦If some Web Store Folder data is still displayed, please check it"
            Msg_Text &= "¦carefully and if necessary replace it with updated information."
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            ShowMessage(Nothing)
        End If
    End Function
    ''' <summary>
    ''' OK is cleared before the question. ShowMessage's letter is compared with "Y": "N" or any
    ''' other letter takes the early False return, with OK still False. Only "Y" sets OK and the
    ''' result to True.
    ''' </summary>
    Public Function WSFqueryRevise() As Boolean
        ' 22-Jul-2018
        OK = False
        Msg_Text = "Check check ..."
        Msg_Text &= "¦This Web Store Folder is the single location used for storing all DRARATIA"
        Msg_Text &= "¦web materials for Upload from this contest to the eventual website URL.¦ "
        Msg_Text &= "¦Are you absolutely sure that you want to change it? If you do, you may"
        Msg_Text &= "¦need to review the Web Store Folder paths in your other forms."
        Msg_BtnTxt = "Yes¦No"
        Msg_BtnDlg = "YN"
        Msg_Type = "E"
        If ShowMessage(Nothing) <> "Y" Then Return False
        OK = True
        Return OK
    End Function

    Public Function ShowInitialFoMsg(ByVal SeqGrp As String) As Boolean
        ' 17-Oct-2020; added a proper message with full explanations
        '
        GetxFlags()
        Dim Grp As Boolean
        Dim GorS As String
        ' GetxFlags is called before Flags is read. When character 36 of Flags is "N", the routine
        ' leaves at once, before the pointer is moved, so no cursor restore is needed on that
        ' path.
        If Mid(Flags, 36, 1) = "N" Then Exit Function
        ' The pointer position is saved so it can be put back afterwards. Meanwhile the pointer is
        ' placed 50 pixels to the right of Frm_FO_CreateAll's right edge, level with its top.
        Dim p As New Point()
        p.X = Cursor.Position.X
        p.Y = Cursor.Position.Y
        Cursor.Position = New Point(Frm_FO_CreateAll.Location.X + Frm_FO_CreateAll.Width + 50,
                                    Frm_FO_CreateAll.Location.Y)
        OK = False
        ' Only the exact value "Seq" words the text for a sequence Flying Order; any other value,
        ' including an empty string, words it for a Group.
        If SeqGrp = "Seq" Then
            Grp = True : GorS = "sequence "
        Else
            Grp = False : GorS = "Group "
        End If

        Msg_Text = "The Flying Order needs to be set ..."
        Msg_Text &= "¦This preliminary list shows all of the eligible Pilots with their current status set"
        Msg_Text &= "¦either to '-' (they have no F/O yet) or to 'Cut' (they are excluded from the F/O).¦"
        Msg_Text &= "¦To create your " & GorS & "Flying Order -¦"
        Msg_Text &= "¦a)  For a computer generated result: Click menu > Toolbox > Put all Pilots into the"
        Msg_Text &= "¦      Flying Order and use the 'Randomise F/O' button. The pilots will be ranked in"
        Msg_Text &= "¦      a random order with the multi-use A/c separation as shown.¦"
        Msg_Text &= "¦b)  To make the Flying Order yourself, use the buttons and menus on the form:¦"
        Msg_Text &= "¦     ●    For SINGLE Pilots: Select them in order and for each one click the 'Add a"
        Msg_Text &= "¦            pilot into F/Order' button, or select them in any order and use the [F] key"
        Msg_Text &= "¦            to enter the individual F/O rank - you will need this info from a separate"
        Msg_Text &= "¦            list such as a " & Invts & "Draw" & Invts & " etc.¦ "
        Msg_Text &= "¦     ●    For MULTIPLE Pilots: Select them singly of in blocks and click the 'Add a"
        Msg_Text &= "¦            pilot into F/Order' button to build the list as a consecutive series.¦"
        Msg_Text &= "¦     ●    For ALL Pilots as they are shown: Select them all and click 'Add a pilot' or"
        Msg_Text &= "¦            use the Toolbox menu 'Put all Cut pilots into the Flying Order'.¦ "
        Msg_Text &= "¦You can use the controls on the form at any time to revise the order of the Pilots"
        Msg_Text &= "¦in many different ways to reach the preferred solution. The DRARATIA Help System"
        Msg_Text &= "¦provides detailed advice for all of the above."

        Msg_BtnTxt = ""
        Msg_BtnDlg = ""
        ' Empty button fields go with the modeless "M" type, so ShowMessage produces no new reply
        ' letter.
        Msg_Type = "M"

        ' Type "M" returns without waiting, so the pointer is restored as soon as the message form
        ' is shown, not when it is closed.
        ShowMessage(Nothing)
        Cursor.Position = p
    End Function

    ''' <summary>
    ''' Moves the pointer 35 pixels right of and 35 pixels below the top-right corner of
    ''' Frm_FO_CreateAll, then shows the rebuild advice without waiting. Unlike ShowInitialFoMsg, it
    ''' does not check Flags and leaves the pointer where it was moved.
    ''' </summary>
    Public Function WarnIncompleteFO() As Boolean
        ' 29-May-2022; 
        Cursor.Position = New Point(Frm_FO_CreateAll.Location.X + Frm_FO_CreateAll.Width + 35,
                                    Frm_FO_CreateAll.Location.Y + 35)
        'might be an approximate location .... +35, +35

        OK = False
        Msg_Text = "A Flying Order rebuild is required ..."
        Msg_Text &= "¦This Flying Order is incomplete! There are gaps in it, or the Active Status of one or"
        Msg_Text &= "¦more of the Pilots has been revised. A rebuild is now required to remove gaps and make"
        Msg_Text &= "¦the F/O numbers consecutive before it can be used.¦¦"
        Msg_Text &= "¦a)  Click the Toolbox menu 'Renumber a Flying Order to remove blank lines', review the"
        Msg_Text &= "¦     result and repair any anomlaies.¦"
        Msg_Text &= "¦b)  To reset the Flying Order yourself, use the buttons and menus on the form:¦"
        Msg_Text &= "¦     ●    For SINGLE Pilots: Select them in order and for each one click the 'Add a"
        Msg_Text &= "¦            pilot into F/Order' button, or select them in any order and use the [F] key"
        Msg_Text &= "¦            to enter the individual F/O rank - you will need this info from a separate"
        Msg_Text &= "¦            list such as a " & Invts & "Draw" & Invts & " etc.¦ "
        Msg_Text &= "¦     ●    For MULTIPLE Pilots: Select them singly of in blocks and click the 'Add a"
        Msg_Text &= "¦            pilot into F/Order' button to build the list as a consecutive series.¦"
        Msg_Text &= "¦     ●    For ALL Pilots as they are shown: Select them all and click 'Add a pilot' or"
        Msg_Text &= "¦            use the Toolbox menu 'Put all Cut pilots into the Flying Order'.¦ "
        Msg_Text &= "¦You can use the controls on the form at any time to revise the order of the Pilots in"
        Msg_Text &= "¦many different ways to reach the preferred solution. The DRARATIA Help System provides"
        Msg_Text &= "¦detailed advice for all of the above."

        Msg_BtnTxt = ""
        Msg_BtnDlg = ""
        Msg_Type = "M"
        ShowMessage(Nothing)
    End Function

    ''' <summary>
    ''' The answer is passed back through the shared OK flag. It is reset to False first and set
    ''' True only for "Y"; any other reply leaves it False.
    ''' </summary>
    Public Function CantWorkProperlyMsg() As Boolean
        ' 01-Nov-2020;
        '
        OK = False
        Msg_Text = "Please be careful ..."
        Msg_Text &= "¦This function may provide an unexpected result when used with an"
        Msg_Text &= "¦incomplete Flying Order. Please use the Toolbox menu 'Renumber'"
        Msg_Text &= "¦function, or if you proceed and the result is not acceptable then"
        Msg_Text &= "¦re-select this F/Order and click to Discard your changes."
        Msg_BtnTxt = "OK¦Cancel"
        Msg_BtnDlg = "YN"
        Msg_Type = "I"
        If ShowMessage(Nothing) = "Y" Then OK = True
    End Function
#End Region
    ''' <summary>
    ''' Returns Nothing after a single-button notice.
    ''' </summary>
    Public Function RemoteSystemNAmsg()
        ' 29-Apr-2021
        Msg_Text = "DRARATIA Remote Tablet System¦"
        Msg_Text &= "¦This system is not currently functioning. Please"
        Msg_Text &= "¦contact the DRARATIA office for advice regarding the"
        Msg_Text &= "¦redevelopment of this feature."
        Msg_BtnTxt = "O"
        Msg_BtnDlg = "Y"
        Msg_Type = "I"
        ShowMessage(Nothing)
        Return Nothing
    End Function
    ''' <summary>
    ''' A single-button modal notice; nothing is returned to the caller.
    ''' </summary>
    Public Sub MsgMarksMissing()
        ' 13-Nov-2020;
        'STD message used in the SeqMarksx2SeqScores subroutines
        '
        Msg_Text = "Oops! Problem with Pilots marks ..."
        Msg_Text &= "¦Some or all pilots sequence marks are missing - if those pilots did fly"
        Msg_Text &= "¦in the relevant sequence(s) then these results may not be complete."
        Msg_BtnTxt = "O"
        Msg_BtnDlg = "Y"
        Msg_Type = "I"
        ShowMessage(Nothing)
    End Sub
    ''' <summary>
    ''' A single-button modal notice; the reply letter is not used.
    ''' </summary>
    Public Sub NoMarksEntered()
        ' 27-Feb-2020
        '
        Msg_Text = "Not a lot to do ..."
        Msg_Text &= "¦No Pilots have marks entered for this"
        Msg_Text &= "¦sequence - please choose a different one"
        Msg_BtnTxt = "O"
        Msg_BtnDlg = "Y"
        Msg_Type = "I"
        ShowMessage(Nothing)
    End Sub

#Region "RAW Marks"
    ''' <summary>
    ''' Reports the setup problem named by FailCode. An empty FailCode, or a code not matched below,
    ''' shows nothing and leaves OK as it was. toks supplies the sequence number from its 4th and
    ''' 5th characters; e.g. if those are "07", Val gives 7 and the text reads "sequence 7".
    ''' </summary>
    Public Sub RawShtInf_Messages(ByVal toks As String)
        ' 02-Jul-2022; This is used in two places to check for problems
        '
        If FailCode > "" Then
            Select Case FailCode
                Case "NoSeqKs"

                    Msg_Text = "No K-Factors ..."
                    Msg_Text &= "¦There are no K-Factors set up for sequence " & Val(Mid(toks, 4, 2))
                    Msg_Text &= "¦so it can't be used yet.¦"
                    Msg_Text &= "¦Please exit and establish the K-Factors for this"
                    Msg_Text &= "¦sequence, then return here to continue."
                    Msg_BtnTxt = "OK"
                    Msg_BtnDlg = "Y"
                    Msg_Type = "I"
                    ShowMessage(Nothing)
                    ' Each matched case clears OK after its dialog closes, so the failure is
                    ' visible through the shared flag once this routine exits.
                    OK = False
                    Exit Sub

                Case "NoPens"

                    Msg_Text = "No Penalties ..."
                    Msg_Text &= "¦There are no Penalties set up for sequence " & Val(Mid(toks, 4, 2))
                    Msg_Text &= "¦so it can't be used yet.¦"
                    Msg_Text &= "¦Please exit and establish the Penalties for this"
                    Msg_Text &= "¦sequence, then return here to continue."
                    Msg_BtnTxt = "OK"
                    Msg_BtnDlg = "Y"
                    Msg_Type = "I"
                    ShowMessage(Nothing)
                    OK = False
                    Exit Sub

                Case "NoJudges"

                    Msg_Text = "No Judges ..."
                    Msg_Text &= "¦There is no Judging Panel set-up for sequence " & Val(Mid(toks, 4, 2))
                    Msg_Text &= "¦so it can't be used yet.¦"
                    Msg_Text &= "¦Please exit and make a Panel of Judges for this"
                    Msg_Text &= "¦sequence, then return here to continue."
                    Msg_BtnTxt = "OK"
                    Msg_BtnDlg = "Y"
                    Msg_Type = "I"
                    ShowMessage(Nothing)
                    OK = False
                    Exit Sub

                Case "NoCJ"

                    Msg_Text = "No Chief Judge ..."
                    Msg_Text &= "¦The Chief Judge has not been set-up for sequence " & Val(Mid(toks, 4, 2))
                    Msg_Text &= "¦so it can't be used yet.¦"
                    Msg_Text &= "¦Please exit and establish the full Judging Panel for"
                    Msg_Text &= "¦this sequence, then return here to continue."
                    Msg_BtnTxt = "OK"
                    Msg_BtnDlg = "Y"
                    Msg_Type = "I"
                    ShowMessage(Nothing)
                    OK = False
                    Exit Sub

            End Select
        End If
    End Sub
    Public Sub ReportRawPZs()

        'Post message about PZ value found in grid
        Msg_Text = "Bad PZ's found ..."
        Msg_Text &= "¦Some PZ data has been found in one or more Raw sequences, where"
        Msg_Text &= "¦the Perception Zero is not a valid mark:¦"
        ' PzRaw is inserted unchanged on a line of its own, after the ¦ that ends the preceding
        ' sentence.
        Msg_Text &= "¦" & PzRaw
        Msg_Text &= "¦For calculation purposes these grades have been assigned zero value,"
        Msg_Text &= "¦but to be fully correct they should be changed to 0.0."
        Msg_BtnTxt = "O"
        Msg_BtnDlg = "Y"
        Msg_Type = "E"
        ShowMessage(Nothing)

    End Sub

#End Region

End Module
