' Comparers that a ListView can use to order its ListViewItems, each implementing
' IComparer.Compare by taking a key from two items and returning 1, -1 or 0. Most of them read a
' column index SortBy and a direction flag SortAscend from the enclosing scope, so these must be
' set before a sort runs, and all the comparers share them. Direction is applied by swapping which
' result means greater, not by negating a result afterwards. Keys are numeric column text,
' lowercased text, the first or last word of a name, an image index, a position in the FoSqn
' array, or a key chosen by characters in Flags. Several of them return 0 on any exception, so bad
' input counts the pair as equal rather than stopping the sort.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.FileIO
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.Threading.Thread


Partial Module Module_Functions

    Partial Public Class LvSortCol_Value
        Implements System.Collections.IComparer


        ' Custom sort function to sort the numbers as the column values.
        Public Function Compare(x As Object, y As Object) As Integer Implements _
                System.Collections.IComparer.Compare
            ' Orders rows by the numeric value of column SortBy. A negative SortBy means no column
            ' is chosen, so every pair is reported as equal.
            If SortBy < 0 Then Return 0

            Try
                ' Get the objects as ListViewItems.
                Dim item_x As ListViewItem = DirectCast(x, ListViewItem)
                Dim item_y As ListViewItem = DirectCast(y, ListViewItem)

                ' Get the integer values.
                Dim int_x As Integer = Val(item_x.SubItems(SortBy).Text.Replace(",", ""))
                ' Commas are stripped first because Val stops at the first non-numeric character:
                ' "1,234" becomes 1234, where Val alone would give 1. Empty or non-numeric text
                ' gives 0, and the Double from Val is rounded when it is assigned to Integer, so
                ' 3.7 compares as 4.
                Dim int_y As Integer = Val(item_y.SubItems(SortBy).Text.Replace(",", ""))

                ' Compare them.
                Select Case SortAscend
                    ' In descending order the same tests return the opposite signs, so no separate
                    ' negation step is needed.
                    Case True
                        If int_x > int_y Then
                            Return 1
                        ElseIf int_x < int_y Then
                            Return -1
                        Else
                            Return 0
                        End If
                    Case False
                        If int_x < int_y Then
                            Return 1
                        ElseIf int_x > int_y Then
                            Return -1
                        Else
                            Return 0
                        End If
                End Select

            Catch ex As Exception
                ' Return 0 (equal) because an exception was thrown.
                Return 0
            End Try

        End Function
    End Class

    ''' <summary>
    ''' Orders rows by the lowercased text of column SortBy, so letter case does not affect the
    ''' order.
    ''' </summary>
    Public Class LvSortCol_AllText
        Implements System.Collections.IComparer


        ' Custom sort function to sort the values in a specific column in the list view.
        Public Function Compare(x As Object, y As Object) As Integer Implements _
                System.Collections.IComparer.Compare
            If SortBy < 0 Then Return 0

            Try
                ' Get the text values.
                Dim item_x As ListViewItem = DirectCast(x, ListViewItem)
                Dim item_y As ListViewItem = DirectCast(y, ListViewItem)

                Dim text_x As String = LCase(item_x.SubItems(SortBy).Text)
                Dim text_y As String = LCase(item_y.SubItems(SortBy).Text)

                ' Tab characters are dropped after lowercasing, so two cells that differ only by
                ' tabs compare as equal.
                text_x = text_x.Replace(ChrW(&H9), "") 'remove any JUD delimiter
                text_y = text_y.Replace(ChrW(&H9), "") 'remove any JUD delimiter

                ' Compare them.
                Select Case SortAscend
                    Case True
                        If text_x > text_y Then
                            Return 1
                        ElseIf text_x < text_y Then
                            Return -1
                        Else
                            Return 0
                        End If
                    Case False
                        If text_x < text_y Then
                            Return 1
                        ElseIf text_x > text_y Then
                            Return -1
                        Else
                            Return 0
                        End If
                End Select

            Catch ex As Exception
                ' Return 0 (equal) because an exception was thrown.
                Return 0
            End Try

        End Function
    End Class

    ''' <summary>
    ''' Orders rows by the first space-delimited word of column SortBy, lowercased. There is no
    ''' negative-SortBy guard here; SubItems(-1) raises an exception, and the Catch turns it into 0.
    ''' </summary>
    Public Class LvSortCol_FirstName
        Implements System.Collections.IComparer

        ' Custom sort function to sort the values in a specific column in the list view.
        Public Function Compare(x As Object, y As Object) As Integer Implements _
                System.Collections.IComparer.Compare
            Try
                ' Get the text values.
                Dim item_x As ListViewItem = DirectCast(x, ListViewItem)
                Dim item_y As ListViewItem = DirectCast(y, ListViewItem)

                Dim text_x As String = LCase(item_x.SubItems(SortBy).Text)
                Dim text_y As String = LCase(item_y.SubItems(SortBy).Text)

                Dim Ibuff As Integer
                ' Example: in "john smith", InStr finds the space at 5 and Left(text, 4) gives
                ' "john". Text with no space is kept whole, and a leading space gives Ibuff 1 and
                ' an empty key.
                Ibuff = InStr(text_x, " ")
                If Ibuff > 0 Then text_x = Left(text_x, Ibuff - 1)
                Ibuff = InStr(text_y, " ")
                If Ibuff > 0 Then text_y = Left(text_y, Ibuff - 1)

                text_x = text_x.Replace(ChrW(&H9), "") 'remove any JUD delimiter
                text_y = text_y.Replace(ChrW(&H9), "") 'remove any JUD delimiter

                ' Compare them.
                Select Case SortAscend
                    Case True
                        If text_x > text_y Then
                            Return 1
                        ElseIf text_x < text_y Then
                            Return -1
                        Else
                            Return 0
                        End If
                    Case False
                        If text_x < text_y Then
                            Return 1
                        ElseIf text_x > text_y Then
                            Return -1
                        Else
                            Return 0
                        End If
                End Select

            Catch ex As Exception
                ' Return 0 (equal) because an exception was thrown.
                Return 0
            End Try

        End Function
    End Class

    ''' <summary>
    ''' Orders rows by the last space-delimited word of column SortBy, after removing the " - cut"
    ''' and " - warm up" text.
    ''' </summary>
    Public Class LvSortCol_LastName
        Implements System.Collections.IComparer

        ' Custom sort function to sort the values in a specific column in the list view.
        Public Function Compare(x As Object, y As Object) As Integer Implements _
                System.Collections.IComparer.Compare
            If SortBy < 0 Then Return 0

            Try
                ' Get the text values.
                Dim item_x As ListViewItem = DirectCast(x, ListViewItem)
                Dim item_y As ListViewItem = DirectCast(y, ListViewItem)

                Dim text_x As String = LCase(item_x.SubItems(SortBy).Text)
                Dim text_y As String = LCase(item_y.SubItems(SortBy).Text)
                Dim Ibuff As Integer
                ' Replace is case-sensitive, but the text is already lowercased, so " - Cut" is
                ' removed as well. Removal must come before the last-word step, or "cut" or "up"
                ' would become the key.
                text_x = text_x.Replace(" - cut", "") 'remove any WUC leader
                text_x = text_x.Replace(" - warm up", "") 'remove any WUC leader
                text_y = text_y.Replace(" - cut", "") 'remove any WUC leader
                text_y = text_y.Replace(" - warm up", "") 'remove any WUC leader
                ' Example: "mary ann jones" has its last space at 9, so Mid(text, 10, 5) gives
                ' "jones". With no space, InStrRev returns 0 and Mid(text, 1, Len) keeps the whole
                ' text.
                Ibuff = InStrRev(text_x, " ")
                text_x = Mid(text_x, Ibuff + 1, Len(text_x) - Ibuff)
                Ibuff = InStrRev(text_y, " ")
                text_y = Mid(text_y, Ibuff + 1, Len(text_y) - Ibuff)

                text_x = text_x.Replace(ChrW(&H9), "") 'remove any JUD delimiter
                text_y = text_y.Replace(ChrW(&H9), "") 'remove any JUD delimiter

                ' Compare them.
                Select Case SortAscend
                    Case True
                        If text_x > text_y Then
                            Return 1
                        ElseIf text_x < text_y Then
                            Return -1
                        Else
                            Return 0
                        End If
                    Case False
                        If text_x < text_y Then
                            Return 1
                        ElseIf text_x > text_y Then
                            Return -1
                        Else
                            Return 0
                        End If
                End Select

            Catch ex As Exception
                ' Return 0 (equal) because an exception was thrown.
                Return 0
            End Try

        End Function
    End Class

    ''' <summary>
    ''' Orders rows by where each item's Text appears in the FoSqn array. It ignores both SortBy and
    ''' SortAscend, and has no Try, so an argument that is not a ListViewItem raises an exception to
    ''' the caller.
    ''' </summary>
    Public Class RegPilotSortFlyOrd
        Implements System.Collections.IComparer

        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer _
            Implements System.Collections.IComparer.Compare
            ' Used to sort pilots list into fly order
            Dim listItemX, listItemY As ListViewItem
            Dim str1, str2 As String, i As Integer

            ' dereference x,y to lvi x,y
            listItemX = CType(x, ListViewItem)
            listItemY = CType(y, ListViewItem)
            ' Convert the items to strings.
            str1 = listItemX.Text
            str2 = listItemY.Text
            ' A text not found in FoSqn keeps position 0 and so sorts before every listed item.
            ' Example: FoSqn(1) = "Smith" and FoSqn(2) = "Adams" give Adams 2 against Smith 1, so
            ' comparing Adams with Smith returns 1 and Adams follows Smith.
            Dim Pos1 As Integer = 0
            Dim Pos2 As Integer = 0

            ' The scan starts at index 1, so FoSqn(0) is never matched, and it stops as soon as
            ' both positions are found.
            For i = 1 To UBound(FoSqn)
                If FoSqn(i) = str1 Then Pos1 = i
                If FoSqn(i) = str2 Then Pos2 = i
                If Pos1 > 0 And Pos2 > 0 Then Exit For
            Next

            ' Return the comparison value.
            If Pos1 > Pos2 Then Return 1
            If Pos1 < Pos2 Then Return -1
            Return 0
        End Function
    End Class

    ''' <summary>
    ''' Orders rows by their ImageIndex. SortBy only acts as the on/off guard and does not pick a
    ''' column.
    ''' </summary>
    Public Class LvSort_LockType
        Implements System.Collections.IComparer


        ' Custom sort function to sort the Img's in listview.
        Public Function Compare(x As Object, y As Object) As Integer Implements _
                System.Collections.IComparer.Compare
            If SortBy < 0 Then Return 0

            Try
                ' Get the objects as ListViewItems.
                Dim item_x As ListViewItem = DirectCast(x, ListViewItem)
                Dim item_y As ListViewItem = DirectCast(y, ListViewItem)

                ' Get the integer values.
                Dim int_x As Integer = item_x.ImageIndex
                ' ImageIndex is -1 for an item with no image index set, so such items come first
                ' when ascending.
                Dim int_y As Integer = item_y.ImageIndex

                ' Compare them.
                Select Case SortAscend
                    Case True
                        If int_x > int_y Then
                            Return 1
                        ElseIf int_x < int_y Then
                            Return -1
                        Else
                            Return 0
                        End If
                    Case False
                        If int_x < int_y Then
                            Return 1
                        ElseIf int_x > int_y Then
                            Return -1
                        Else
                            Return 0
                        End If
                End Select

            Catch ex As Exception
                Return 0
            End Try

        End Function
    End Class

    ''' <summary>
    ''' Orders the list by a key selected from Flags, optionally grouping pilot rows apart from
    ''' class rows first. SortAscend sets the direction of both the grouping and the key order.
    ''' </summary>
    Public Class SortTheListView
        Implements System.Collections.IComparer

        ' Compare the items.
        Public Function Compare(x As Object, y As Object) As Integer Implements _
                System.Collections.IComparer.Compare
            ' LstV_DoNothing switches the comparer off by making all items equal.
            If LstV_DoNothing Then Return 0 ' no sort

            ' Get the ListViewItems.
            Dim item_x As ListViewItem = DirectCast(x, ListViewItem)
            Dim item_y As ListViewItem = DirectCast(y, ListViewItem)
            Dim text_x, text_y As String
            Dim X_Is_Pilot As String = "N"
            Dim Y_Is_Pilot As String = "N"
            Dim SortKey_x As String = ""
            Dim SortKey_y As String = ""
            Dim Ibuff As Integer

            text_x = ""
            text_y = ""
            ' When character 33 of Flags is "Y", grouping is on. An item whose fourth column
            ' contains "Pilot" is marked "A", any other item with at least four columns is marked
            ' "B", and an item with fewer columns stays "N".
            If Mid$(Flags, 33, 1) = "Y" Then
                If item_x.SubItems.Count >= 4 Then
                    If InStr(item_x.SubItems(3).Text, "Pilot") Then
                        X_Is_Pilot = "A"
                    Else
                        X_Is_Pilot = "B"
                    End If
                End If

                If item_y.SubItems.Count >= 4 Then
                    If InStr(item_y.SubItems(3).Text, "Pilot") Then
                        Y_Is_Pilot = "A"
                    Else
                        Y_Is_Pilot = "B"
                    End If
                End If
            End If

            ' decide from sort-by field
            Select Case Mid$(Flags, 26, 1)  'ordered list of column - 0 is left most
                ' Character 26 of Flags chooses the key, and Mid$ returns "" when Flags is shorter
                ' than 26, which this Case treats as column 1. Keys here are not lowercased, so
                ' letter case affects the order, unlike in the LvSortCol_ comparers.
                Case "", " ", "1"
                    SortKey_x = item_x.SubItems(1).Text
                    SortKey_y = item_y.SubItems(1).Text

                Case "2"                   '2 = first name
                    text_x = item_x.SubItems(0).Text
                    text_y = item_y.SubItems(0).Text
                    ' Each marker character is followed by two spaces, and the marker and spaces
                    ' are removed together before splitting so the marker is not taken as the
                    ' first word. Example: a marker plus "  john smith" becomes "john smith",
                    ' giving the key "john".
                    text_x = text_x.Replace(ChrW(&H25CF) & "  ", "")  'Remove the img 0 character & delimiter
                    text_x = text_x.Replace(ChrW(&H25A1) & "  ", "")  'Remove the img 9 character & delimiter
                    text_y = text_y.Replace(ChrW(&H25CF) & "  ", "")
                    text_y = text_y.Replace(ChrW(&H25A1) & "  ", "")
                    Ibuff = InStr(text_x, " ")
                    If Ibuff > 0 Then
                        SortKey_x = Mid$(text_x, 1, Ibuff - 1)
                    Else
                        SortKey_x = text_x
                    End If
                    Ibuff = InStr(text_y, " ")
                    If Ibuff > 0 Then
                        SortKey_y = Mid$(text_y, 1, Ibuff - 1)
                    Else
                        SortKey_y = text_y
                    End If
                Case "3"                   '3 = last name
                    text_x = item_x.SubItems(0).Text
                    text_y = item_y.SubItems(0).Text
                    text_x = text_x.Replace(ChrW(&H25CF) & "  ", "")  'Remove the img 0 character & delimiter
                    text_x = text_x.Replace(ChrW(&H25A1) & "  ", "")  'Remove the img 9 character & delimiter
                    text_y = text_y.Replace(ChrW(&H25CF) & "  ", "")
                    text_y = text_y.Replace(ChrW(&H25A1) & "  ", "")
                    ' The last name is the text after the final space, as in LvSortCol_LastName,
                    ' but without lowercasing or suffix removal.
                    Ibuff = InStrRev(text_x, " ")
                    If Ibuff > 0 Then
                        SortKey_x = Mid$(text_x, Ibuff + 1, Len(text_x) - Ibuff)
                    Else
                        SortKey_x = text_x
                    End If
                    Ibuff = InStrRev(text_y, " ")
                    If Ibuff > 0 Then
                        SortKey_y = Mid$(text_y, Ibuff + 1, Len(text_y) - Ibuff)
                    Else
                        SortKey_y = text_y
                    End If
                Case Else
                    ' An empty club name becomes "ZZZ", so blank rows sort among names late in the
                    ' alphabet instead of first.
                    SortKey_x = item_x.SubItems(2).Text              'ClubName
                    If SortKey_x = "" Then SortKey_x = "ZZZ"
                    SortKey_y = item_y.SubItems(2).Text
                    If SortKey_y = "" Then SortKey_y = "ZZZ"
            End Select

            ' up and dn are Strings that hold "1" and "-1" through the implicit conversion that
            ' Option Strict Off allows; CInt converts them back when they are returned.
            Dim up As String = ""
            Dim dn As String = ""
            ' Compare them.
            Select Case SortAscend
                Case True
                    up = 1
                    dn = -1
                Case False
                    up = -1
                    dn = 1
            End Select

            ' Two pilots, or two class rows, compare by key. In ascending order a pilot against a
            ' class row returns dn, so pilots come first; in descending order the signs swap and
            ' pilots go last.
            If X_Is_Pilot = "A" And Y_Is_Pilot = "A" Then           'Both Pilot classification
                If SortKey_x > SortKey_y Then
                    Return CInt(up)
                ElseIf SortKey_x < SortKey_y Then
                    Return CInt(dn)
                Else
                    Return 0
                End If
            ElseIf X_Is_Pilot = "A" And Y_Is_Pilot = "B" Then           'X = Pilot, Y = Class
                Return CInt(dn)
            ElseIf X_Is_Pilot = "B" And Y_Is_Pilot = "A" Then           'X = Class, Y = Pilot
                Return CInt(up)
            ElseIf X_Is_Pilot = "B" And Y_Is_Pilot = "B" Then           'Both Class classification
                If SortKey_x > SortKey_y Then
                    Return CInt(up)
                ElseIf SortKey_x < SortKey_y Then
                    Return CInt(dn)
                Else
                    Return 0
                End If
            Else
                ' This branch is reached when grouping is off or when either item is "N". Only the
                ' keys decide here, so an "N" row mixes into both groups.
                If SortKey_x > SortKey_y Then
                    Return CInt(up)
                ElseIf SortKey_x < SortKey_y Then
                    Return CInt(dn)
                Else
                    Return 0
                End If
            End If
        End Function
    End Class

End Module
