Imports System.IO

''' <summary>
''' Report data for the flying-order and K-factor forms: the flying-order table and its web page,
''' and the pilots' own K-factors of a free sequence.
''' </summary>
Partial Module Module_Subs

    Public TrgtLview As ListView            ' the list WebFlyOrders puts on a web page

    ''' <summary>
    ''' Fills Frm_KpOutputSelector's Pdata for its sequence SeqNum: Pdata(0, 0) a header with the
    ''' HZ style at position 70; Pdata(0, k) the pilot number and Pdata(1, k) the name (25 wide)
    ''' then the pilot's kseqSSpPPP K-factors (20 of 3 characters plus a code, then the type).
    ''' Pkey is the count; OK is False when no pilot has K-factors.
    ''' </summary>
    Public Function GetFreeData() As Boolean
        With Frm_KpOutputSelector
            Dim Ss As String = CStr(.SeqNum).PadLeft(2, "0"c)
            Dim Ks As String
            GetxPilotCount()
            ReDim .Pdata(1, PilotCount)
            .Pdata(0, 0) = Space(69) & CStr(GetX("seq" & Ss & "_hzstyle"))
            .Pkey = 0
            For p = 1 To PilotCount
                Ks = CStr(GetX("kseq" & Ss & "p" & CStr(p).PadLeft(3, "0"c)))
                If Trim(Ks) > "" Then
                    .Pkey += 1
                    .Pdata(0, .Pkey) = CStr(p).PadLeft(3, "0"c)
                    .Pdata(1, .Pkey) = Strings.Left(CStr(GetxSomeName("pilot", p)), 25).PadRight(25) & Ks
                End If
            Next
            OK = .Pkey > 0
        End With
        Return OK
    End Function

    ''' <summary>
    ''' Builds Frm_FO_CreateAll's FO_RptHdr (1 title, 2 event, 3-10 club, dates, CD and
    ''' CJ with their labels, 11-18 and 21 the column headings, 19-20 the labels of the
    ''' sequence or group lines) and FO_Table(1..13, line) from its flying-order list: 1 title
    ''' and 2 category on the first line (a group lists its sequences in 2), 3 the heading that
    ''' starts a block (warm-up, flying order, not in the order), 4 order, 5 line number, 6 pilot
    ''' number, 7 name, 8 H/c, 9 a/c type, 10 registration, 11 multi, 12 team, 13 F/U. FordProb is
    ''' set, with OK False, when the list is empty.
    ''' </summary>
    Public Function BuildFOdata() As Boolean
        With Frm_FO_CreateAll
            Dim Sel As String = CStr(.ComboSeq.SelectedItem)
            Dim IsGrp As Boolean = Sel.StartsWith("G")
            Dim Nn As String = Mid(Sel, 4, 2)
            Dim Lv As ListView = .LstV_FlyOrd
            Dim Gs As New List(Of String)
            OK = True : .FordProb = False
            If Lv.Items.Count = 0 Then
                .FordProb = True : OK = False
                Msg_Text = "Nothing to output ...¦¦There are no pilots in this flying order."
                Msg_BtnTxt = "O" : Msg_BtnDlg = "Y" : Msg_Type = "I"
                ShowMessage(Nothing)
                Return False
            End If
            .FO_RptHdr = {"", RepNameUsr, NameEvent, "Club:", NameClub, "Dates:", NameDateRange, "Contest Director:", NameCD,
                          "Chief Judge:", NameCJ, "F/O", "Pno", "Pilot", "H/c", "A/c type", "A/c reg'n", "Multi", "Team",
                          If(IsGrp, "Group:", "Sequence:"), If(IsGrp, "Sequences:", "Category:"), "F/U"}
            If IsGrp Then
                Dim Yn As String = CStr(GetX("group" & Nn & "_seqs"))
                For s = 1 To Len(Yn)
                    If Mid(Yn, s, 1) = "Y" Then
                        Dim Sk As String = "seq" & CStr(s).PadLeft(2, "0"c) & "_"
                        Gs.Add(Strings.Left(CStr(GetX(Sk & "level")).PadRight(3), 3) & " - " & CStr(GetX(Sk & "title")))
                    End If
                Next
            End If
            ReDim .FO_Table(13, Math.Max(Lv.Items.Count, Gs.Count))
            For r = 0 To 13
                For c = 0 To UBound(.FO_Table, 2) : .FO_Table(r, c) = "" : Next
            Next
            If IsGrp Then
                .FO_Table(1, 1) = CStr(GetX("group" & Nn & "_title"))
                For i = 0 To Gs.Count - 1 : .FO_Table(2, i + 1) = Gs(i) : Next
            Else
                .FO_Table(1, 1) = CStr(GetX("seq" & Nn & "_title"))
                Dim Lvl As String = CStr(GetX("seq" & Nn & "_level"))
                .FO_Table(2, 1) = LevShToLong(Lvl)
            End If
            Dim LastHdr As String = ""
            For i = 0 To Lv.Items.Count - 1
                Dim It As ListViewItem = Lv.Items(i)
                Dim Fo As String = Trim(It.Text)
                Dim Hdr As String = If(Fo.StartsWith("W"), .GrpHdr1, If(IsNumeric(Fo), .GrpHdr2, .GrpHdr3))
                If Hdr <> LastHdr Then .FO_Table(3, i + 1) = Hdr : LastHdr = Hdr
                .FO_Table(4, i + 1) = If(Fo = "-" Or Fo = "Cut", "", Fo)
                .FO_Table(5, i + 1) = CStr(i + 1)
                For c = 1 To Math.Min(It.SubItems.Count - 1, 9)
                    Dim Tx As String = It.SubItems(c).Text
                    If c = 3 AndAlso Tx.Length > 5 AndAlso IsNumeric(Strings.Left(Tx, 3)) AndAlso Mid(Tx, 4, 2) = "  " Then Tx = Mid(Tx, 6)
                    Select Case c
                        Case 1 : .FO_Table(6, i + 1) = Tx
                        Case 2                                  ' the level is in the heading
                        Case Else : .FO_Table(c + 4, i + 1) = Tx
                    End Select
                Next
            Next
        End With
        Return OK
    End Function

    ''' <summary>
    ''' Writes the flying order in TrgtLview as a web page (FlyOrder_SeqNN.htm in the web store
    ''' folder, else DirWork), headed by the report title and SeqText, and hands it to the machine's
    ''' browser.
    ''' </summary>
    Public Function WebFlyOrders(ByVal SeqText As String) As String
        Dim Fold As String = If(WebStoreFolder > "" AndAlso Directory.Exists(WebStoreFolder), WebStoreFolder, DirWork)
        Dim Fname As String = Fold & "/FlyOrder_" & Strings.Left(SeqText, 5).Trim & ".htm"
        Dim H As New System.Text.StringBuilder
        Dim Enc = Function(t As String) System.Net.WebUtility.HtmlEncode(t)
        H.Append("<!DOCTYPE html>" & vbCrLf & "<html><head><meta charset=""utf-8""><title>" & Enc(RepNameUsr) & "</title></head><body>" & vbCrLf)
        H.Append("<h2>" & Enc(RepNameUsr) & "</h2>" & vbCrLf & "<h3>" & Enc(NameEvent) & "  -  " & Enc(NameDateRange) & "</h3>" & vbCrLf)
        H.Append("<h4>" & Enc(SeqText) & "</h4>" & vbCrLf & "<table border=""1"" cellspacing=""0"" cellpadding=""3"">" & vbCrLf & "<tr>")
        Dim Cols As New List(Of Integer)
        For c = 0 To TrgtLview.Columns.Count - 1
            If TrgtLview.Columns(c).Width > 0 Then Cols.Add(c) : H.Append("<th>" & Enc(TrgtLview.Columns(c).Text) & "</th>")
        Next
        H.Append("</tr>" & vbCrLf)
        For Each It As ListViewItem In TrgtLview.Items
            H.Append("<tr>")
            For Each c In Cols
                H.Append("<td>" & Enc(If(c < It.SubItems.Count, It.SubItems(c).Text, "")) & "</td>")
            Next
            H.Append("</tr>" & vbCrLf)
        Next
        H.Append("</table>" & vbCrLf & "<p><small>" & Enc(MakeConVerTimeDate()) & "</small></p></body></html>" & vbCrLf)
        File.WriteAllText(Fname, H.ToString)
        OpenWithHost(Fname)
        Return Fname
    End Function

End Module
