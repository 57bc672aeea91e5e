Imports System.IO
Imports System.IO.File
Imports System.Runtime.InteropServices
Imports System.Drawing.Printing

Partial Module Module_Functions


    Public Function FixImpExpCtxFinalFreestyleP9Error()
        'The "final freestyle" has now expanded with the potential inclusion of up to 5 more rounds (round min=4, max=9).
        'But the original template file "impexpkp.ctx" contained values for the marks window for 240->210 after maxval=9.
        'This was originally based on the presumption that there were no more than 8 rounds in the sequence, which proved
        'to be untrue. This function must be run once, sometime during the start-up process, to fix that error (if any).
        If My.Computer.FileSystem.FileExists(DirSupp & "/impexpkp.ctx") Then
            Dim impexptec As String = System.IO.File.ReadAllText(DirSupp & "/impexpkp.ctx")
            Try
                'Len is used in case of a zero length file ... (not likely)
                If Len(impexptec) > 15 Then
                    ' If the section is missing, x is 0 and InStr with a start of 0 throws. The
                    ' Catch swallows it and the file is not written.
                    Dim x As Integer = InStr(impexptec, "Unl Power Final Freestyle P5") 'Find the final freestyle section of the template file
                    Dim y As Integer = InStr(x, impexptec, "<pen09maxval>") 'Look for the marks window set for round 9 (unlim power, plt 05)
                    ' y + 13 is the first character after the 13-character tag. The Mid statement
                    ' overwrites three characters in place, so the file length never changes and a
                    ' second run finds nothing to correct.
                    If Mid(impexptec, y + 13, 3) = "210" Then Mid(impexptec, y + 13, 3) = "240" 'if 210 is found, correct it to 240
                    y = InStr(x, impexptec, "<pen09minval>") 'Also look for the marks window set for round 9 (unlim power, plt 05)
                    If Mid(impexptec, y + 13, 3) = "240" Then Mid(impexptec, y + 13, 3) = "210" 'if 240 is found, correct it to 210
                    ' The file is rewritten whenever the search succeeds, even when neither value
                    ' was changed.
                    System.IO.File.WriteAllText(DirSupp & "/impexpkp.ctx", impexptec)
                End If
            Catch ex As Exception

            End Try
        End If
        Return Nothing

    End Function

    Public Function PZrawAvge() As Object
        'This function returns 'true' if the contest date in the seq1 openning string
        'of the current 'D' is later than 21 March 2021. The date is the 6th and 7th
        'characters. 'True' means that raw average scores are to be displayed.
        'From this date too, aircraft type and registration will be displayed for
        'known aircraft in all reports. The full title will be displayed, not just
        'a meaningful abbreviation.
        Dim OK As Boolean = False
        Dim SeqRtn As String = GetX("admin_fileurn")                'get the date in the form of the fileurn
        ' This is a string comparison of characters 5 and 6 only. Values "21" to "99" pass as long
        ' as both characters are digits.
        If Mid(SeqRtn, 5, 2) >= "21" Then OK = True                 'only month and year are considered 
        Return OK

    End Function

    Public Function afu() As Object

        'This function returns 'true' if the date in the seq1 openning string
        'of the current 'D' is
        '   a). after 21-Mar-2021
        '   b). the Contest ID count is not greater than 263 (Oct-2021 +3days)
        Dim OK As Boolean = True 'default (green)
        Dim SeqRtn As String = GetX("admin_fileurn") 'get the date in the form of the fileurn
        ' The result is True only when characters 5 and 6 are exactly 21. Non-numeric text gives
        ' Val 0 and so False.
        If Val(Mid(SeqRtn, 5, 2)) < 21 Or Val(Mid(SeqRtn, 5, 2)) > 21 Then
            OK = False
        Else
            ' Example: "0823" gives 8 * 30 + 23 = 263 and stays True, while "0824" gives 264 and
            ' returns False.
            If Val(Mid(SeqRtn, 1, 2)) * 30 + Val(Mid(SeqRtn, 3, 2)) > 263 Then OK = False
        End If
        Return OK

    End Function


    Public Function FormatLastName(ByRef tx As String) As Object
        'This function takes the passed name and formats it to upper/lower case.
        tx = LCase(tx) 'All lower-case characters ...
        ' Only the first character of the whole string is capitalised, so "smith-jones" becomes
        ' "Smith-jones". Because tx is ByRef, the caller's variable is changed too.
        Mid(tx, 1, 1) = UCase(Mid(tx, 1, 1)) ' ... except for the first letter.
        Return tx

    End Function

    Public Function GetPnameForDisplay(ByVal Fline As String) As Object
        'Fline is the file line image of the pilots file record.
        'The form displays the full name always as one word = inconvenient.
        'If the name has been construced with single caps = name, fall and need
        'space inserted. otherwise if simple space in pos 92 or none at all, 
        'display as is.
        'usage: LstPilotsThisSeq.SelectedItem = GetPnameForDisplay(LstPilotsThisSeq.SelectedItem)
        Dim DisplayName As String = Trim(Mid(Fline, 14, 25))
        Dim Nmsplit As String = Mid(Fline, 92, 1)      'is the designator for a "between names space
        If Nmsplit <> " " Then
            ' "A" gives 1 and "D" gives 4, so with "D" the name "ABCDEF" is shown as "ABCD EF".
            ' Fline must be at least 92 characters long, because Asc of an empty string throws.
            ' NameSplit must not exceed the length of the trimmed name, or Insert throws.
            ' NameSplit is declared outside this function, so it keeps its value after the call.
            NameSplit = Asc(Nmsplit) - 64
        Else
            NameSplit = 0
        End If
        If NameSplit > 0 Then
            DisplayName = DisplayName.Insert(NameSplit, " ")
        End If
        Return DisplayName

    End Function

    Function NameEntryHandler(ByRef NameFirst As TextBox, ByRef NameLast As TextBox, ByRef Lab_NameInfo As Label, ByVal MaxLength As Integer, ByRef JustOnce As Boolean) As Object
        Dim Ln1 As String
        Dim Ln2 As String
        Dim Spacesleft As Integer = MaxLength - Len(NameFirst.Text)
        If Len(NameLast.Text) > 0 Then Spacesleft -= Len(NameLast.Text)
        If Spacesleft = MaxLength Then Lab_NameInfo.Visible = False
        ' The orange back colour doubles as the over-length flag left by the previous call, so
        ' this colour and the one set in the Case below must stay identical. The first keystroke
        ' past the limit only colours the boxes. A further keystroke while still over the limit
        ' has its last character removed.
        If Not Spacesleft > -1 And (NameFirst.BackColor = Color.FromArgb(255, 209, 132)) Then 'Attempt to add letters beyond the permitted length
            ' JustOnce stops a re-entrant call, such as one raised by the Text change below, from
            ' trimming a second character.
            If Not JustOnce Then
                JustOnce = True
                If NameFirst.Focused Then
                    NameFirst.Text = Left(NameFirst.Text, Len(NameFirst.Text) - 1)
                    NameFirst.SelectionLength = 0                      ' to prevent text selection
                    NameFirst.SelectionStart = Len(NameFirst.Text)     'return cursor to end of name
                Else
                    NameLast.Text = Left(NameLast.Text, Len(NameLast.Text) - 1)
                    NameLast.SelectionLength = 0                      ' to prevent text selection
                    NameLast.SelectionStart = Len(NameLast.Text)     'return cursor to end of name
                End If
            End If
        End If
        JustOnce = False                     'reset for next pass
        Lab_NameInfo.Visible = True
        Ln1 = "Space: " & Spacesleft
        Ln2 = "Too long!"
        Const MarginMin As Integer = 0
        Select Case Spacesleft
            ' Exactly zero spaces left is allowed, and only a negative count is too long. Example:
            ' MaxLength 20 with a first name of 8 and a last name of 13 leaves -1.
            Case Is < MarginMin
                DoSound("wrong")
                Lab_NameInfo.Text = Ln2
                NameFirst.BackColor = Color.FromArgb(255, 209, 132)    'Red-Orange. (This colour differs slightly from PinkLight ...
                NameLast.BackColor = Color.FromArgb(255, 209, 132)     '... Which in turn differs from LightPink. Strange but true!
                OK = False
            Case Else
                Lab_NameInfo.Text = Ln1
                NameFirst.BackColor = Color.Ivory
                NameLast.BackColor = Color.Ivory
                OK = True
        End Select
        Return OK

    End Function

    Function PutCSVintoArray(ByVal DatFile As String, ByRef DatTable As String(,), ByRef Cl As Integer, ByRef Ln As Integer) As Object


        '   DatFile is the content of the external csv file.
        '   DatTable is the array containing the raw data to be returned to the calling function ByRef.
        '       The array is assigned according to its generic dimensions ... aray(rowsize, colsize)
        '   Cl is the number of columns to be considered
        '   Ln is the number of lines to be considered
        '   Ln should be 2 or more.
        '   Cl is not clear at this time, so it is checked and corrected where required.
        OK = True
        ' A last line with no vbCrLf gets one, so it is counted and read like the lines above it.
        If InStr(DatFile, vbCrLf) > 0 And Not DatFile.EndsWith(vbCrLf) Then DatFile &= vbCrLf
        ' With no vbCrLf anywhere, LastPnt is 0 and TestLn is empty, so such a file is reported as
        ' having a null line.
        Dim LastPnt As Integer = InStr(DatFile, vbCrLf)
        Dim TestLn As String = Left(DatFile, LastPnt) 'This is the first (title) line of the file.

        If TestLn = "" Then 'Reading data for a null line - incorrect file format
            Msg_Text = "Null line found ..."
            Msg_Text &= "¦Make sure that your file"
            Msg_Text &= "¦has no null lines at the top."
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            ShowMessage(Nothing)
            OK = False
            Return OK

        End If


        Dim Pnt As Integer
        Dim EndPnt As Integer
        Dim StrtPnt As Integer
        Ln = 1 'At least one line is assumed.

        'First count the number of lines that exist. Counting the number of <vbCrLf>'s gives the total
        'number of lines of data that are contained in the file.

        '(Ln count begins at 1, but the table coding begins with 0, thus we save and use only Ln - 1 lines.)
        StrtPnt = LastPnt + 2
        ' Ln ends as the number of lines closed by vbCrLf. For "T" & vbCrLf & "A" & vbCrLf, Ln is 2.
        Do
            LastPnt = InStr(StrtPnt, DatFile, vbCrLf) 'Find the end of the next line.
            If LastPnt > 0 Then
                Ln += 1
                StrtPnt = LastPnt + 2
            Else
                Exit Do
            End If
        Loop

        If Ln < 2 Then

            Msg_Text = "No data lines found ..."
            Msg_Text &= "¦Make sure that your file"
            Msg_Text &= "¦has some lines of data!"
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            ShowMessage(Nothing)
            OK = False
            Return OK

        End If

        'Do the same thing to delimit the data and pick the number of columns. DatFile
        'is a "comma delimited file" so each column is separated by a comma. Count the 
        'number of columns (Cl) in the first "title" line of the file.

        Cl = 1 'At least one column is assumed.

        'first count the number of columns that exist. Each column is separated by a comma "," 
        'The title line is:
        'Contest No, Handle No, Name, Nationality, <round scores...> - the number of rounds
        'varies and is directly related to the total number of rounds in the sequence plan.
        'Counting only the number of commas gives the total number of columns that consitute
        'the nuber of columns of data (less one) that are contained in the file.

        Pnt = 1 'A starting point.

        '(Cl count begins at 1, but the table coding begins with 0, thus we save and use only Cl - 1 columns.)
        Do
            ' Commas inside quoted fields are counted too, so the title line must not contain
            ' them. A title of "a,b,c" gives Cl = 3.
            EndPnt = InStr(Pnt, TestLn, ",") 'Keep seeking ...
            If EndPnt > 0 Then
                Cl += 1
                Pnt = EndPnt + 1
            Else
                Exit Do
            End If
        Loop
        If Cl < 2 Then 'No commas ... only one column found.

            Msg_Text = "No data columns found ..."
            Msg_Text &= "¦Make sure that your file"
            Msg_Text &= "¦has some columns of data!"
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            ShowMessage(Nothing)
            OK = False
            Return OK

        End If

        ' Rows 0 to Ln - 1 hold every counted line, with the title line in row 0. Columns are
        ' filled from 1 to Cl, and column 0 is never filled.
        ReDim DatTable(Ln - 1, Cl) 'Finally set the number of elements in the array that will contain all
        'the data lines for all data columns in this file.

        'Now, with the dimensions of the required array determined, the array may be populated.
        Dim Ix As Integer = 0

        Try
            StrtPnt = 1 'a starting point.
            Pnt = 1

            Do 'loop through all the data line by line, both vertically and horizontally.

                EndPnt = InStr(StrtPnt, DatFile, vbCrLf) 'first find the exact length of the next line.
                If EndPnt > 0 Then
                    TestLn = Mid(DatFile, StrtPnt, EndPnt - StrtPnt) 'Read the next data line up to end point
                    StrtPnt = 1 'set starting point.
                    Pnt = 1

                    ' Fields beyond Cl in a line are ignored.
                    For X1 As Integer = 1 To Cl 'loops to set the first data column for each row

                        'Take a data item from the next line. In most cases there will be no enclosing double 
                        'quotes around the data. In such a case, take everything from the seeking point (StrtPnt)
                        'to the next comma in the line.

                        Pnt = InStr(StrtPnt, TestLn, ",") 'this next piece of data exists as there are 
                        'no enclosing double quotes. The string begins at the "start point" (StrtPnt).
                        If Pnt > 0 Then 'a string was found
                            DatTable(Ix, X1) = Mid(TestLn, StrtPnt, Pnt - StrtPnt)
                            StrtPnt = Pnt + 1
                        Else 'no comma found ... end of the line
                            If StrtPnt <= Len(TestLn) Then
                                DatTable(Ix, X1) = Mid(TestLn, StrtPnt, Len(TestLn) - StrtPnt + 1)
                            Else
                                DatTable(Ix, X1) = ""
                            End If
                        End If

                    Next

                    ' StrtPnt was reused as a position inside TestLn. This puts it back at the
                    ' start of the next line in DatFile, skipping the two characters of vbCrLf, so
                    ' it must stay after the column loop.
                    StrtPnt = EndPnt + 2

                End If

                Ix += 1

            Loop Until Ix >= Ln

        Catch ex As Exception
            Msg_Text = "Problem reading data from the CSV file"
            Msg_Text &= "¦Revise the data file and try again ..."
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "I"
            ShowMessage(Nothing)
            OK = False

        End Try

        Return OK

    End Function


    Public Sub CheckWebStoreFolderMessage()
        OK = True
        If WebStoreFolder = "" Then
            Msg_Text = "Folder not established ...¦"
            Msg_Text &= "¦You must set up and prove your online Results website server details"
            Msg_Text &= "¦before you can use this form!¦"
            Msg_Text &= "¦On the Publish Results menu, go to -"
            Msg_Text &= "¦   FTP > Establish your website ftp connection details"
            Msg_Text &= "¦to enter and test all the required information."
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "C"
            ShowMessage(Nothing)

        ElseIf Not My.Computer.FileSystem.DirectoryExists(WebStoreFolder) Then
            Msg_Text = "Folder Not found¦"
            Msg_Text &= "¦The Web Contest Reports target folder specified in this contest file: ¦"
            Msg_Text &= "¦     " & WebStoreFolder & "¦"
            Msg_Text &= "¦does not exist in this computer. This form will now be closed.¦"
            Msg_Text &= "¦Please open the FTP Website connection details form and"
            Msg_Text &= "¦establish a suitable Web Contest Reports target folder to contain all"
            Msg_Text &= "¦of your DRARATIA internet files. You will then be able to return here"
            Msg_Text &= "¦and use the DRARATIA FTP Client."
            Msg_BtnTxt = "O"
            Msg_BtnDlg = "Y"
            Msg_Type = "C"
            ShowMessage(Nothing)
            OK = False

        End If
    End Sub

    Public Function TechLog(ByVal NewFile As Boolean, ByVal Thing As String) As Object
        'The Tech Log is to provide information to technical problems to assist with their solution and
        'to improve the reliability of DRARATIA. It provides clues and hints to help the user report faults.
        '- Create a new 'TechLog' in the Temp folder of DRARATIA.
        '- Record the name of a sub/function being run, and the name of the form it is called up from so 
        '  that a 'path' can be reconstructed to indicate what process was in place in the programme when
        '  the technical problem occurred.
        '- Each module/function/sub should have a coded name that will be logged here so that, in the event
        '  of a technical problem, the user can provide log information as well as screen shots to include 
        '  with the issue.
        Dim fn As String = "/TechLog.txt"
        Dim Info As String = ""
        ' A new log is made by deleting the old file, and the header below is then written because
        ' the file no longer exists.
        If NewFile And My.Computer.FileSystem.FileExists(DirTemp & fn) Then My.Computer.FileSystem.DeleteFile(DirTemp & fn) 'NewFile is requested
        If My.Computer.FileSystem.FileExists(DirTemp & fn) = False Then
            ' "hh" is the 12-hour clock with no AM/PM, so 13:05 is logged as 01:05. "ff" adds
            ' hundredths of a second.
            Info = "New Tech Log started at " & Now.ToString("hh:mm:ss:ff") & vbCrLf & vbCrLf
            My.Computer.FileSystem.WriteAllText(DirTemp & fn, Info, False)
        End If
        Select Case Thing
            ' A bare vbCrLf is written as a blank line with no time stamp.
            Case vbCrLf : My.Computer.FileSystem.WriteAllText(DirTemp & fn, vbCrLf, True)
            Case Else : My.Computer.FileSystem.WriteAllText(DirTemp & fn, Now.ToString("hh:mm:ss:ff") & CStr("  ") & Thing & vbCrLf, True)
        End Select

        Return Nothing

    End Function

    Public Function GetImageFromClipboard() As Image
        'Retrieve the image contained in the Windows clipboard.
        Dim iData As Object = Clipboard.GetDataObject() 'Retrieves data from the clipboard
        OK = False
        ' Nothing is returned when the clipboard holds no bitmap. OK is True only when an image is
        ' returned.
        If (iData Is Nothing OrElse (Not iData.GetDataPresent(DataFormats.Bitmap))) Then Return Nothing
        Dim bSourceImage As Object = Clipboard.GetDataObject()
        If Not bSourceImage Is Nothing Then
            OK = True
            Return CType(bSourceImage.GetData(DataFormats.Bitmap), Bitmap)
        End If
        Return Nothing
    End Function

#Region " Special calls into contest data "

    Public Function GetSeqCutPilotsStatus(ByVal SeqNo As String) As Object
        'For the given SeqNo, look into the current contest data file for the current value
        'of "inclcut". If the value is not "Y" then advise N and set the value to "N".
        'Otherwise, advise "Y".
        Dim TTb As String = GetX("seq" & SeqNo & "_inclcut")
        Select Case TTb
            Case "Y"
                Return "Y"

            Case Else
                ' Anything other than an exact "Y", including a blank or "y", is written back as
                ' "N". Reading the status can therefore change the contest data.
                PutX("seq" & SeqNo & "_inclcut", "N")
                Return "N"
        End Select

    End Function

    Public Function PutSeqCutPilotsStatus(ByVal SeqNo As String, ByVal YesNo As String) As Object
        'Establish and record the value of "inclcut" in the contest data file.
        PutX("seq" & SeqNo & "_inclcut", YesNo)
        Return Nothing

    End Function

    Public Function GetSeqWuPStatus(ByVal SeqNo As String) As Object
        'For the given SeqNo, look into the current contest data file for the current value
        'of "inclwu". If the value is not "Y" then advise N and set the value to "N".
        'Otherwise, advise "Y".
        Dim TTb As String = GetX("seq" & SeqNo & "_inclwu")
        Select Case TTb
            Case "Y"
                Return "Y"

            Case Else
                ' As above, any value other than "Y" is stored back as "N".
                PutSeqWuPstatus(SeqNo, "N")
                Return "N"
        End Select

    End Function

    Public Function PutSeqWuPstatus(ByVal SeqNo As String, ByVal YesNo As String) As Object
        'Establish and record the value of "inclwu" in the contest data file.
        PutX("seq" & SeqNo & "_inclwu", YesNo)
        Return Nothing

    End Function

#End Region

    Public Function GetStringFromXml(ByVal Strt As Integer, ByVal SourceFile As String, ByVal XmlTx As String) As Object
        Try
            Dim Pt1 As Integer = InStr(Strt, SourceFile, XmlTx) + Len(XmlTx)
            ' The closing tag is built by putting "/" after the first character, so "<abc>"
            ' becomes "</abc>". For this to work, XmlTx must begin with "<".
            XmlTx = XmlTx.Insert(1, "/")
            Dim Pt2 As Integer = InStr(Pt1, SourceFile, XmlTx)
            Return Trim(Mid(SourceFile, Pt1, Pt2 - Pt1))
        Catch ex As Exception
            ' A missing closing tag gives Mid a negative length, which throws, so the result is
            ' "".
            Return ""
        End Try
    End Function

    Public Function SplitThisName(ByVal SourceText As String, ByRef Name1 As String, ByRef Name2 As String) As Object
        'Takes the input string name as a mix of surname and givenname in either order,
        'separated by a space and isolates the surname and givenname to two separate 
        'strings - name1 and name2.
        Dim ply As Integer = InStr(SourceText, " ")
        ' The split is made at the first space only, so "A B C" gives "A" and "B C". A name with
        ' no space clears both outputs, and a leading space leaves Name1 empty.
        Select Case ply
            Case Is > 0
                Name1 = Left(SourceText, ply - 1)
                Name2 = Trim(Right(SourceText, Len(SourceText) - ply))
            Case Else
                Name1 = ""
                Name2 = ""
        End Select
        Return Nothing

    End Function

    Public Function InstrLeft(ByRef StrtPnt As Integer, ByVal Str As String) As Object
        'This sub takes the string and expends the start point back to the left until
        'a blank is found. When found, the position of the next char to the right is
        'returned in StrtPnt. Called from a .Text_Changed event.
        'args involved:
        '   StrtPnt = Integer start seeking point = the passed SelectionStart.
        'usage:
        '   int 5 = instrLeft(5, TaskDesignator.Text)
        'This is mostly used in DRARATIA for FreeKp where parts of score sheet identifiers
        'need to be truncated etc.
        If Len(Str) < 1 Then
            StrtPnt = 0
            Return StrtPnt
        End If
        If InStr(Str, " ") = 0 Then 'no blanks at all in Str
            StrtPnt = 0
            Return StrtPnt
        End If
        Do
            ' This returns the position of the blank itself, counting from 1, not the character
            ' after it. StrtPnt must be 1 or more on entry, because Mid throws on a start of 0.
            ' Example: "AB CD" searched from 5 returns 3.
            If Mid(Str, StrtPnt, 1) = " " Then Return StrtPnt
            StrtPnt -= 1
        Loop Until StrtPnt < 1
        ' This is reached only when no blank lies at or left of the starting point, and StrtPnt is
        ' then 0.
        Return StrtPnt

    End Function

#Region " Get building block of some data values "

    Public Function GetHorsDisqUnmk(ByVal RepNo As Integer) As Object
        Dim lnx As String = "report" & CStr(RepNo).PadLeft(3, "0") & "_"
        Dim HnD As String = GetX(lnx & "hcranking") + GetX(lnx & "disq") + GetX(lnx & "unmarked")
        ' "BBE" is used only when all three values are empty. If just some are empty, the others
        ' close up, so positions in the result depend on which values are present.
        If HnD = "" Then HnD = "BBE"
        Return HnD

    End Function

#End Region


#Region " FTP Analyser review - edit the report title "

    Public Function ReviewReportTitle(ByRef token As String) As Object
        'Called from "impforrep.vb".
        OK = True
        GetxFlags()


        ' Only an exact "Y" at position 38 allows editing.
        If Mid(Flags, 38, 1) = "Y" Then 'Editing allowed ... then call the edit facility ...
            Frm_TitleEditOutput.ShowDialog()
            PutX(token, RepNameUsr)
            SaveCtxFile() 'Update the data file
        End If
        Return Nothing

    End Function

    Public Function OutputTitleEditOnOff() As Object
        GetxFlags()
        Dim tp36 As String = Mid(Flags, 38, 1)
        ' Any value other than "N" counts as on. This includes a blank, and a Flags string shorter
        ' than 38 characters, where Mid returns "".
        If tp36 <> "N" Then
            Return True
        Else
            Return False
        End If

    End Function

    Public Function FlipOutputTitleText(ByVal Menu_TitleEdit) As Object
        ' OutputTitleEditOnOff reloads Flags first, so the flip acts on the stored value, and
        ' PutxFlags saves it before the menu text is set.
        Dim OkGoNoGo As Object = OutputTitleEditOnOff()

        If OkGoNoGo = True Then
            Mid(Flags, 38, 1) = "N"
        Else
            Mid(Flags, 38, 1) = "Y"
        End If
        PutxFlags()
        Return SetOutputTitleText(Menu_TitleEdit)

    End Function

    Public Function SetOutputTitleEditing(ByVal OnOff As Boolean) As Object
        'Calls a function to get / set the condition of the "flags" string at position 38 'editing'.
        'N = edit off
        'Y = edit on
        GetxFlags()
        Select Case OnOff
            Case True
                Mid(Flags, 38, 1) = "Y" 'On
            Case Else
                Mid(Flags, 38, 1) = "N" 'Off
        End Select
        PutxFlags()
        Return Nothing

    End Function

    Public Function SetOutputTitleText(ByVal Menu_TitleEdit) As Object
        Dim OkGoNoGo As Object = OutputTitleEditOnOff()
        If OkGoNoGo = True Then
            ' Image.FromFile throws if the image file is missing from DirAppc.
            Menu_TitleEdit.Image = Image.FromFile(DirAppc & "/tick_grn3.png")
            Return "Output title editing is On - click for Off"
        Else
            Menu_TitleEdit.Image = Image.FromFile(DirAppc & "/cross_redsmall01.png")
            Return "Output title editing is Off - click for On"
        End If

    End Function


#End Region

    Public Function CleanScore(ByVal score As String) As Object
        'Removes the cutting brackets ("[","]","#","♦","<i>","</i>") that are put around
        'any scores of a pilot who is to be cut.
        Dim Cln As String = Nothing
        ' An empty string equals Nothing in this comparison, so both cases return Nothing.
        If score = Nothing Then
        ElseIf score.StartsWith("[") Or score.StartsWith("#") Or score.StartsWith("<") Or score.StartsWith("♦") Then
            Cln = score.Replace("[", "")
            Cln = Cln.Replace("]", "")
            Cln = Cln.Replace("#", "")
            Cln = Cln.Replace("♦", "")
            Cln = Cln.Replace("<i>", "")
            Cln = Cln.Replace("</i>", "")
        Else
            Cln = score
        End If
        Return Cln

    End Function


    Public Function GetPtSqFgAvMk(SqNo As Integer, PltNo As String, FigNo As String) As Object
        Dim Cnt As Integer = 0
        Dim Jno As Integer
        Dim Rtn As Single = 0.0
        Dim PetJnn As String
        Dim Mks As String
        Dim Mk As String
        For Jno = 1 To 15
            ' Example key: sequence 3 and judge 7 give "marks_03p" & PltNo & "J07". Judges 1 to 15
            ' are read.
            PetJnn = "marks_" & CStr(SqNo).PadLeft(2, "0") & "p" & PltNo & "J" & CStr(Jno).PadLeft(2, "0")
            Mks = Trim(GetX(PetJnn))
            If Mks > "" Then
                ' Each figure takes two characters, so figure 3 reads characters 5 and 6. FigNo
                ' must be 1 or more, because Mid throws on a start below 1.
                Mk = Mid(Mks, (1 + (Val(FigNo) - 1) * 2), 2)
                If IsNumeric(Mk) Then
                    ' Marks are stored in tenths, so "85" counts as 8.5. Non-numeric pairs are
                    ' skipped and do not count towards the average.
                    Rtn += Mk / 10
                    Cnt += 1
                End If
            End If
        Next

        ' Only judges with a numeric mark are averaged: "85" and "90" give 8.75. When there are
        ' none, 0 is returned.
        If Cnt > 0 Then Rtn /= Cnt
        Return Rtn

    End Function

    Public Class LvSortCol_DateAndTime
        Implements IComparer

        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
            'Specifically designed to sort Prog D raw marks info changed date/time
            Const CaseTrue As Boolean = True
            ' Exit Function returns 0 here, so every pair compares equal.
            If SortBy < 0 Then Exit Function
            Try
                Dim Lnx As ListViewItem = CType(x, ListViewItem)
                Dim LNy As ListViewItem = CType(y, ListViewItem)
                Dim X_sortDt As String = Lnx.SubItems(SortBy).Text
                Dim Y_sortDt As String = LNy.SubItems(SortBy).Text
                X_sortDt = DelSpacesAndColons(X_sortDt)
                Y_sortDt = DelSpacesAndColons(Y_sortDt)
                Dim XMth As String = Mid(X_sortDt, 1, 3)
                Dim YMth As String = Mid(Y_sortDt, 1, 3)

                ' Month abbreviations are parsed with the current culture. A name in another
                ' language throws, and the pair is then treated as equal.
                Dim X_SrtXFm As Object = DateTime.ParseExact(XMth, "MMM", Globalization.CultureInfo.CurrentCulture).Month
                Dim Y_SrtXFm As Object = DateTime.ParseExact(YMth, "MMM", Globalization.CultureInfo.CurrentCulture).Month
                ' The sort key is the two-digit month followed by the last six characters of the
                ' cleaned text, compared as strings. This way month 3 ("03") sorts before month
                ' 11.
                Dim X_SrtYFm As String = Format(X_SrtXFm, "00") & Right(X_sortDt, 6)
                Dim Y_SrtYFm As String = Format(Y_SrtXFm, "00") & Right(Y_sortDt, 6)

                Select Case SortAscend
                    Case Is = CaseTrue
                        If X_SrtYFm > Y_SrtYFm Then Return 1
                        If X_SrtYFm < Y_SrtYFm Then Return -1
                        Return 0
                    Case Else
                        If X_SrtYFm < Y_SrtYFm Then Return 1
                        If X_SrtYFm > Y_SrtYFm Then Return -1
                        Return 0
                End Select
            Catch
                ' Any failure to read or parse either item makes the pair compare equal rather
                ' than stopping the sort.
                Return 0
            End Try
        End Function
    End Class

    Partial Public Class LvSortCol_Value
        Implements IComparer


    End Class

End Module
