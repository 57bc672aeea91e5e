Public Class Frm_KpFkFuDataProb

    Friend Fcnt As Integer
    Friend Mset As Boolean
    Friend NewFdat(20) As String
    Friend NewKdat(20) As String
    Friend StoFdat(20) As String
    Friend StoKdat(20) As String

    Private Sub Frm_KpFreeUnkDataProb_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Put the form near the top left corner
        LocateForm(Me, Xloc, 295, Yloc, 110)
        ' Reset first, so any close that skips Btn_Update leaves the stored data unrevised.
        Frm_KfactorsAndPenalties.RevFkFuData = False

        Dim FlightType As String      'Glider or Power
        Dim FlagRevFUdata As Boolean = True

        '****************************************************************
        '* Get the Flight type to determine which Master data to check  *
        '* Glider = "G", Power = "P".                                   *
        '****************************************************************
        Dim K As Integer
        Dim L As Integer
        ' Indexes start at 1, so element 0 is never read. If every entry is blank, K ends at 21
        ' and no downloaded column is drawn.
        For K = 1 To 20
            If NewFdat(K) > "" Then Exit For
        Next K
        'index "K" is now the next non-blank entry in the downloaded Kpowered or F3bUnknown
        For L = 1 To 20
            If StoFdat(L) > "" Then Exit For
        Next L
        'index "L" is now the next non-blank entry in the cur data saved from storage in KMpowered or KFree
        Const KpowerIndex As Integer = 160

        Dim UseData As String                          'Will hold "Power" data or "Free" data
        Dim SeqNoAndType As String
        UseData = Frm_KfactorsAndPenalties.HdrStrip_KFs.Text
        SeqNoAndType = "Unknown"
        If SeqType = SeqFk Then SeqNoAndType = "Known"
        FlightType = "P"
        ' Any header not containing "Glider" is treated as Power.
        If UseData.Contains("Glider") Then FlightType = "G"

        '************************************************
        '* First test for master or pilot data has loed *
        '************************************************
        UseData = Frm_KfactorsAndPenalties.ComboPilotName.SelectedItem.ToString
        ' The Master record is recognised only by the selected pilot name starting with "Master".
        If UseData.StartsWith("Master") Then
            Mset = True
        Else
            Mset = False
        End If

        '**********************************************
        '* Determine how small the Stored string is.  *
        '**********************************************
        For Fcnt = 20 To 1 Step -1
            ' Fcnt ends at 0 when no stored figure is present. The display loop below still runs
            ' once.
            If StoFdat(Fcnt) > "" Then Exit For
        Next Fcnt
        Dim N As Integer
        For N = 20 To Fcnt + 1 Step -1
            If NewFdat(N) > "" Then
                Fcnt = N
                Exit For
            End If
        Next N
        'index "Fcnt" is now at the last non-blank entry in the stored or downloaded data

        If FlightType = "G" And SeqType = SeqFu Then    'Glider-operator running Free/Unknown
            CheckData(FlagRevFUdata, FlightType)
            If FlagRevFUdata Then
                Frm_KfactorsAndPenalties.RevFkFuData = True
                Me.Close()
                Exit Sub
            End If
        End If

        '*************************
        '* build the Master *DEMO*
        '*************************
        Dim J As Integer = 0 'figure position in sequence
        ' K and L advance together, so each row pairs the downloaded and stored entries at the
        ' same offset from their first non-blank figure. It runs until both indexes have passed
        ' Fcnt.
        Do
            If K <= 20 Then
                Dim Free As New Label
                Me.Controls.Add(Free)
                With Free
                    ' Rows sit 20 pixels apart from y=160, so the third row (J=2) is at y=200.
                    .Location = New Point(30, (KpowerIndex + J * 20))
                    .TextAlign = ContentAlignment.MiddleCenter
                    .AutoSize = False
                    .Width = 22
                    .Height = 17
                    .Text = NewFdat(K)
                    .Font = Lab_Top.Font
                    .Font = New Font(Free.Font, FontStyle.Regular)
                    .ForeColor = Color.DarkBlue
                    .BackColor = Color.SeaShell
                    .BringToFront()
                End With
                Dim NewK As New Label
                Me.Controls.Add(NewK)
                With NewK
                    .Location = New Point(60, (KpowerIndex + J * 20))
                    .TextAlign = ContentAlignment.MiddleRight
                    .AutoSize = False
                    .Width = 22
                    .Height = 17
                    .Text = NewKdat(K)
                    .Font = Lab_Top.Font
                    UseData = ""
                    ' Once the stored set is exhausted the new K is compared with "", so any
                    ' non-blank K shows red.
                    If L <= 20 Then UseData = StoKdat(L)
                    If NewKdat(K) = UseData Then    'K's are the same
                        .Font = New Font(NewK.Font, FontStyle.Regular)
                        .ForeColor = Color.Black
                        .BackColor = Color.SeaShell
                    Else    'K's are different
                        .Font = New Font(NewK.Font, FontStyle.Bold)
                        .ForeColor = Color.White
                        .BackColor = Color.Red
                    End If
                    .BringToFront()
                End With
            End If
            If L <= 20 Then
                Dim StoFree As New Label
                Me.Controls.Add(StoFree)
                With StoFree
                    .Location = New Point(140, (KpowerIndex + J * 20))
                    .TextAlign = ContentAlignment.MiddleCenter
                    .AutoSize = False
                    .Width = 22
                    .Height = 17
                    .Text = StoFdat(L)
                    .Font = Lab_Top.Font
                    .Font = New Font(StoFree.Font, FontStyle.Regular)
                    .ForeColor = Color.DarkBlue
                    .BackColor = Color.SeaShell
                    .BringToFront()
                End With
                Dim StoK As New Label
                Me.Controls.Add(StoK)
                With StoK
                    .Location = New Point(170, (KpowerIndex + J * 20))
                    .TextAlign = ContentAlignment.MiddleRight
                    .AutoSize = False
                    .Width = 22
                    .Height = 17
                    .Text = StoKdat(L)
                    .Font = Lab_Top.Font
                    .Font = New Font(StoK.Font, FontStyle.Regular)
                    .ForeColor = Color.Black
                    .BackColor = Color.SeaShell
                    UseData = ""
                    If K <= 20 Then UseData = NewKdat(K)
                    ' A mismatch only makes the stored K bold; red highlighting is used in the
                    ' left column only.
                    If StoKdat(L) = UseData Then  'K's are the same
                        .Font = Lab_Top.Font
                        .Font = New Font(StoK.Font, FontStyle.Regular)
                    Else    'K's are different
                        .Font = Lab_Top.Font
                        .Font = New Font(StoK.Font, FontStyle.Bold)
                    End If
                    .BringToFront()
                End With
            End If
            J += 1
            K += 1
            L += 1
            If K > Fcnt And L > Fcnt Then Exit Do
        Loop

        '*********************************************************
        '* Set Form Proportions depending on Master or Pilot set *
        '*********************************************************
        If Mset Then
            Lab_Origin.Text = "Master Record"
            Lab_Top.Text = "These Master K-factors are different" & Chr(13) & _
                           Chr(10) & "to the data that you have already stored for this sequence."
            Lab_Btm.Text = "Please follow the instructions below!"
            ' Height grows 20 pixels per row. With 5 rows the Master dialog is 398 high.
            Me.Height = 298 + J * 20
            Lab_Instr.Visible = True
            Lab_Instr.Location = New Point(9, 177 + J * 20)
            Btn_Exit.Visible = False
            Btn_ExitNoChange.Location = New Point(9, 225 + J * 20)
            Btn_ExitNoChange.Visible = True
            Btn_Update.Location = New Point(119, 225 + J * 20)
            Btn_Update.Visible = True
            Btn_ExitNoChange.Focus()
        ElseIf SeqType = SeqFk Or (SeqType = SeqFu And FlightType = "P") Then
            Lab_Origin.Text = "Pilot's K-factors"
            Lab_Master.Text = "Master K-factors"
            Lab_Top.Text = "The K-factors for the Known figures" & Chr(13) & _
                           Chr(10) & "must match the Master K-factors before" & Chr(13) & _
                           Chr(10) & "you can Save this Pilot's sequence"
            Me.Height = 232 + J * 20
            Lab_Instr.Visible = False
            Btn_ExitNoChange.Visible = False
            Btn_Update.Visible = False
            Btn_Exit.Location = New Point(193, 175 + J * 20)
            Btn_Exit.Visible = True
            Btn_Exit.Focus()
        Else
            Lab_Origin.Text = "Pilot's K-factors"
            Lab_Master.Text = "Master K-factors"
            Lab_Top.Text = "The K-factors for the Known figures" & Chr(13) & _
                           Chr(10) & "must match the Master K-factors within Floating Point accuracy (3 figs max)"
            Me.Height = 437 + J * 20
            Lab_Instr.Visible = False
            Btn_ExitNoChange.Visible = False
            Btn_Update.Visible = False
            Btn_Exit.Location = New Point(204, 139 + J * 20)
            Btn_Exit.Visible = True
            Btn_Exit.Focus()
        End If
        ' The line spans the rows less 13 pixels, e.g. 87 for 5 rows.
        Pan_VertLine.Height = J * 20 - 13
        DoSound("wrong")
    End Sub

    ''' <summary>
    ''' Sets CheckOK (ByRef) to True only when the stored K-factors at indexes 1 to Fcnt are
    ''' acceptable against the downloaded ones, and returns the same value. Both arrays are compared
    ''' at the same index.
    ''' </summary>
    Private Function CheckData(ByRef CheckOK As Boolean, PorG As String)

        Dim FirstDiff As Integer                                    'tracks sequence after first difference
        Dim K As Integer                                            'all-purpose counter
        Dim StoVnew(Fcnt, 3) As String                              'holds Stored data with F row inserted
        Dim MaxDiff As Integer                                      'maximum difference allowed
        Dim NegDiff As Boolean
        Dim RHSmsg As Integer                           'holds total record negative Group points total
        Dim DiffVal As Integer                                         'holds current group total points difference

        '*************************************
        '* Count the number of K differences *
        '*************************************
        FirstDiff = 0 'start with no differences
        MaxDiff = 0 'start with no large differences
        NegDiff = False 'assume no negative differences
        RHSmsg = 0
        CheckOK = True 'setup for verification test
        ' With Fcnt at 0 nothing is compared and CheckOK stays True.
        For K = 1 To Fcnt
            ' Val yields a Double but DiffVal is an Integer, so the difference is rounded. For
            ' example, stored "2.4" against downloaded "2" gives 0.4, which rounds to 0 and counts
            ' as equal. Blank or non-numeric text reads as 0.
            DiffVal = Val(StoKdat(K)) - Val(NewKdat(K)) 'saved value cfd to downloaded
            If DiffVal > 0 Then 'this difference is positive = >
                RHSmsg = RHSmsg + 1
                FirstDiff = 1 ' track the first sequence difference (>0)
            End If
            If DiffVal < 0 Then NegDiff = True 'found a downloaded value > than Store
            ' MaxDiff only records differences above 1, so a difference of exactly 1 never sets
            ' it. For a non-Master glider Free/Unknown sequence that difference passes.
            If DiffVal > 1 Then 'greater than 1 point different
                If DiffVal > MaxDiff Then MaxDiff = DiffVal 'track the largest group difference
            End If
        Next K

        ' Any downloaded K above the stored one fails, whatever the sequence type.
        If NegDiff Then CheckOK = False
        ' For the Master record even a stored K larger by 1 fails.
        If FirstDiff > 0 And Mset Then CheckOK = False
        If MaxDiff > 0 And Mset Then CheckOK = False
        If SeqType = SeqFk And MaxDiff > 0 Then CheckOK = False
        If SeqType = SeqFu And MaxDiff > 0 Then
            If PorG = "P" Then
                CheckOK = False
            Else
                If MaxDiff > 1 Then
                    CheckOK = False
                End If
            End If
        End If

        Return CheckOK
    End Function

    ''' <summary>
    ''' The only handler that asks the caller to revise the stored data.
    ''' </summary>
    Private Sub Btn_Update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Update.Click
        Frm_KfactorsAndPenalties.RevFkFuData = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Both exit buttons land here. With no control box and Btn_ExitNoChange as the Accept button,
    ''' Enter also keeps the stored data unchanged.
    ''' </summary>
    Private Sub Btn_ExitNoChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_ExitNoChange.Click, Btn_Exit.Click
        Frm_KfactorsAndPenalties.RevFkFuData = False
        Me.Close()
    End Sub

End Class
