' Builds a list of up to 40 teams, each a three-letter code and a description, and shows it with
' national flags for the Frm_FlagSetTLAs form. The shared YesNo value picks the source: a chosen
' .ctf or .ctx contest file, the built-in Cflags list, or a teams.txt file in DirSupp. The load
' handler fills TeamsTLA and TeamsDesc from slot 1 to slot 40. It then clears the import fields on
' Frm_FlagSetTLAs and sets YesNo to "No". Btn_Import copies the arrays back into those fields and
' sets YesNo to "Yes", so the caller can tell an import from a plain close.
Imports System.IO
Imports System.Windows.Forms

Public Class Frm_FlagTeamsImport
    Friend Cflags() As String
    Friend ImptContest As String
    ''' <summary>
    ''' Slot 0 is unused; teams live in slots 1 to 40.
    ''' </summary>
    Friend TeamsTLA(40) As String
    Friend TeamsDesc(40) As String


    Private Sub Frm_TeamsImport_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Places this form 10 pixels to the right of Frm_FlagSetTLAs, moved left if it would pass
        ' the right edge of LCD.
        Xadd = Frm_FlagSetTLAs.Location.X + Frm_FlagSetTLAs.Width + 10
        If Xadd + Me.Width > LCD.Width Then Xadd = LCD.Width - Me.Width
        Yadd = Frm_FlagSetTLAs.Location.Y
        SetDesktopLocation(Xadd, Yadd)

        ReDim TeamsTLA(40)
        ReDim TeamsDesc(40)

        Cflags = {"   ", "AUT", "BLR", "BEL", "CAN", "CZE", "DEN", "FIN", "FRA", "GEO", "GER", "GBR", "HUN", "IRL", "ITA",
                  "JPN", "LTU", "LUX", "NED", "NOR", "POL", "POR", "ROU", "RUS", "SVK", "SLO", "RSA", "ESP", "SWE", "SUI",
                  "UKR", "USA", "CIV", "FAI", "   ", "   ", "   ", "   ", "   ", "   ", "   "}
        ImageList_AddFlags(ImageList_NatFlags)

        ' Always removes item 0, so the list empties however many items it held.
        If LstV_Flags.Items.Count > 0 Then
            For i = 0 To LstV_Flags.Items.Count - 1
                LstV_Flags.Items(0).Remove()
            Next
        End If

        Dim Txt As String = ""
        Dim contestdata, Ctfdata As String
        Dim ext As String
        Dim GotCount As Integer
        Dim Position As Integer
        Dim TeamDet, TeamNAme As String
        Dim flagXA As Integer

        GetFileLocs()

        Select Case YesNo
            Case "Contest"

                OK = True
                SelectContestFile(Txt)
                If Not OK Then
                    Close()
                    Frm_FlagSetTLAs.Focus()
                    Exit Sub
                End If

                ' The match ignores case, so ".CTF" and ".CTX" are read as well.
                ext = LCase(Strings.Right(Txt, 3))
                contestdata = File.ReadAllText(Txt)

                If ext = "ctf" Then

                    Try

                        flagXA = 0
                        GotCount = 0

                        ' Each record is 100 characters long. CInt rounds the record count, so a
                        ' 250-character file gives 2 records.
                        For xa = 1 To CInt(Len(contestdata) / 100)
                            TeamDet = Mid(contestdata, 1 + (xa - 1) * 100, 100)
                            TeamNAme = TeamDet.Substring(0, 4)

                            Select Case TeamNAme
                                ' Only records A003 to A012 carry teams, four per record.
                                Case "A003", "A004", "A005", "A006", "A007", "A008", "A009", "A010", "A011", "A012"

                                    Position = 1
                                    Do
                                        GotCount = GotCount + 1
                                        ' Slots repeat every 23 characters: a 3-character code,
                                        ' then a 20-character name. For Position 2 the code starts
                                        ' at character 28 and the name at character 31.
                                        TeamsTLA(GotCount) = Trim(Mid(TeamDet, 5 + (Position - 1) * 23, 3))
                                        TeamsDesc(GotCount) = Trim(Mid(TeamDet, 8 + (Position - 1) * 23, 20))
                                        Position = Position + 1
                                    Loop Until Position > 4

                                    flagXA = flagXA + 1
                                    ' Ten team records give 40 teams, which fills the arrays, so
                                    ' reading stops there.
                                    If flagXA = 10 Then
                                        Exit For
                                    End If

                            End Select
                        Next

                    Catch ex As Exception

                        Msg_Text = "Ooops ..."
                        Msg_Text = Msg_Text & "¦Can't open/use this .ctf file for some reason!"
                        Msg_BtnTxt = "O"
                        Msg_BtnDlg = "Y"
                        Msg_Type = "C"
                        ShowMessage(Me)
                        Close()
                        Exit Sub

                    End Try

                ElseIf ext = "ctx" Then

                    For i = 1 To 40
                        ' Keys run team_01 to team_40. Each value is the code followed directly by
                        ' its name, such as "GBRGreat Britain".
                        Ctfdata = GetFx("team_" & i.ToString.PadLeft(2, "0"c), contestdata)
                        Select Case Ctfdata
                            Case Is > ""
                                TeamsTLA(i) = Strings.Left(Ctfdata, 3)
                                TeamsDesc(i) = Strings.Right(Ctfdata, Len(Ctfdata) - 3)
                            Case Else
                                TeamsTLA(GotCount) = ""
                                TeamsDesc(GotCount) = ""
                        End Select
                    Next


                End If

            Case "CIVA"

                Txt = "The CIVA " & Invts & "most used" & Invts & " list of Teams"

                ' Copies Cflags indices 0 to 39 into the same indices, so slot 40 keeps its value
                ' from the ReDim.
                Array.Copy(Cflags, TeamsTLA, 40)

                For i = 1 To 40
                    Position = Array.IndexOf(Flag_TLA, TeamsTLA(i))
                    ' Flag_TLA index 0 is skipped, so only positions from 1 upward give a name.
                    If Position >= 1 Then
                        TeamsDesc(i) = Trim(Flag_Name(Position))
                    End If
                Next

            Case Else

                Txt = "This is your DRARATIA default list of Teams"
                Try
                    contestdata = File.ReadAllText(DirSupp & "/teams.txt")

                    Dim cnt As Integer = 0
                    Position = 1
                    For GotCount = 1 To 40
                        ' Each line ends in CrLf. Characters 10 to 12 hold the code, and
                        ' everything after character 12 is the name.
                        cnt = InStr(Position, contestdata, vbCrLf)
                        TeamDet = Mid$(contestdata, Position, cnt - Position)
                        If TeamDet > "" Then
                            TeamsTLA(GotCount) = Mid(TeamDet, 10, 3)
                            TeamsDesc(GotCount) = Strings.Right(TeamDet, Len(TeamDet) - 12)
                        End If
                        ' Adds 2 to step past the CrLf to the start of the next line.
                        Position = cnt + 2

                    Next

                Catch ex As Exception

                    Msg_Text = "Ooops ..."
                    Msg_Text = Msg_Text & "¦Can't find '" & DirSupp & "/teams.txt' !"
                    Msg_BtnTxt = "O"
                    Msg_BtnDlg = "Y"
                    Msg_Type = "C"
                    ShowMessage(Me)
                    Close()
                    Exit Sub

                End Try

        End Select

        Lab_FileName.Text = Txt

        For i = 1 To 40
            ' In Visual Basic, comparing a String to Nothing is also true for "", so both cases
            ' become "".
            If TeamsTLA(i) = Nothing Then
                TeamsTLA(i) = ""
                TeamsDesc(i) = ""
            End If

            Position = Array.IndexOf(Flag_TLA, TeamsTLA(i))

            If Position > 0 Then
                ' The flag image index is one less than the code's position in Flag_TLA.
                Dim TeamFlag = LstV_Flags.Items.Add("", Position - 1)
                TeamFlag.SubItems.Add(TeamsTLA(i))
                TeamFlag.SubItems.Add(TeamsDesc(i))
            Else
                Dim TeamFlag = LstV_Flags.Items.Add(" ")
                TeamFlag.SubItems.Add(TeamsTLA(i))
                TeamFlag.SubItems.Add(TeamsDesc(i))
            End If
        Next

        YesNo = "No"
        Frm_FlagSetTLAs.ImpFlagTLA = ""
        ' Clears the import fields; New String(40) gives indices 0 to 40, matching TeamsDesc.
        Frm_FlagSetTLAs.ImpFlagDesc = New String(40) {}

    End Sub

    ''' <summary>
    ''' Finds "&lt;token&gt;" and returns the text after it, up to the next CrLf. Given "team_01"
    ''' and the line "&lt;team_01&gt;GBRGreat Britain" plus CrLf, it returns "GBRGreat Britain". It
    ''' returns "" when the tag or the line end is missing.
    ''' </summary>
    Private Function GetTeams_Ctx(CtxTxt As String, token As String)
        'return the contents relative to an element given in <element>x</element>  

        token = "<" & token & ">"

        GetTeams_Ctx = ""
        Try
            Dim tokLen As Integer, POint As Integer, pt2 As Integer
            POint = InStr(CtxTxt, token)
            If POint > 0 Then
                pt2 = InStr(POint, CtxTxt, vbCrLf)
                tokLen = Len(token)
                If POint > 0 And pt2 > 0 Then
                    GetTeams_Ctx = Mid$(CtxTxt, POint + tokLen, pt2 - POint - tokLen)
                End If
            End If
        Catch
            GetTeams_Ctx = False
        End Try

    End Function

    Private Sub Btn_Import_Click(sender As Object, e As EventArgs) Handles Btn_Import.Click

        For i = 1 To 40
            ' Each code is padded to 3 characters, so 40 slots give a 120-character string. Team i
            ' starts at character 3*(i-1)+1.
            Frm_FlagSetTLAs.ImpFlagTLA &= TeamsTLA(i).PadRight(3)
            Frm_FlagSetTLAs.ImpFlagDesc(i) = TeamsDesc(i)
        Next

        YesNo = "Yes"

        Close()

    End Sub


End Class
