' Stores a sequence's per-pilot figure K-factor markers and its overall-K and penalty settings as
' keyed entries through PutX, and loads them back from an OpenAero/Visio import dialog or from
' stored K/P text held in KPimport. On the storing side, UpdateDraratiaCtxFreeKs packs the twenty
' figure rows into one fixed-width string, and UpdateDraratiaCtxPenalties writes title, value and
' active entries under a "seqNN_" prefix. On the loading side, the click handlers open modal
' dialogs and then read the shared form fields OK and Import to decide what to do. ImportFigKonly
' and ImportOallKsAndPs then parse KPimport and fill the panel controls. Penalty 9 keeps each of
' its min and max in two text boxes, which are combined when stored and split again when imported.
Option Strict Off
Option Explicit On
Imports System.IO
Imports System
Imports System.Drawing.Printing
Imports Microsoft.VisualBasic.DateAndTime
Imports Project1.NewForm
Imports System.Drawing.Drawing2D
Imports System.Drawing

Partial Public Class Frm_KfactorsAndPenalties
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Txt_Va15 and Txt_Va16 are looked up by name in Pan_Pens. They are the second half of penalty
    ''' 9's min and max, paired with Txt_Va09 and Txt_Va10 in both the store and the import code.
    ''' </summary>
    Public WithEvents Txt_Va16 As TextBox
    Public WithEvents Txt_Va15 As TextBox

#Region "Code used for Free Axis Sequences (FAs)"

#Region "Create_Sequence_Data_Configuration_From_A_Template_(SeqFr)"

    ''' <summary>
    ''' Writes one entry keyed "kseq" plus a sequence/pilot tag, for example SeqNum 3 and LastPil 7
    ''' give "kseq03p007", or "kseq03p000" when IsMasterSet is true. The value holds, for each of
    ''' the twenty figures, its code padded to three characters followed by a one-character marker.
    ''' The whole string is then padded to 80 characters, and a two-character sequence-type suffix
    ''' follows at column 81. Nothing is written when K123 is 1 or less, because the string then
    ''' stays empty.
    ''' </summary>
    Private Sub UpdateDraratiaCtxFreeKs()
        Dim IVal As Integer
        Dim Fig, FigCode, FigRating, FigLK, StringToPut, SpaceFill, LastChar As String
        Dim IsTurn As Boolean = False  'proceed with possible Turn Radius assessment in 0.ctx file

        ' With no pilot selected, the method returns without a message and without writing
        ' anything.
        If Me.ComboPilotName.SelectedIndex < 0 Then Exit Sub   'fail silently

        FigLK = "kseq"
        If IsMasterSet() Then
            Fig = Format(Me.SeqNum, "00") & "p000"
        Else
            Fig = SeqNum.ToString.PadLeft(2, "0"c) & "p" & LastPil.ToString.PadLeft(3, "0"c)
        End If

        StringToPut = ""
        For IVal = 1 To 20
            FigCode = Me.Kf_Panel.Controls("Txt_Kf" & Format(IVal, "00")).Text
            SpaceFill = " "
            ' Rows are appended only when K123 > 1, so every figure slot keeps its place in the
            ' string even when its code is blank.
            If K123 > 1 Then
                FigRating = Me.Kf_Panel.Controls("Lab_FP" & Format(IVal, "00")).Text
                ' An empty rating leaves the marker as a space. Any non-empty rating must map to a
                ' marker, or the whole store is refused.
                If FigRating > "" Then
                    If FigRating = "Not found" Then
                        Msg_Text = "Figure code error ..." & "¦The code for Figure-" & IVal & " is still set to 'Not found' so this Pilot's set"
                        Msg_Text += "¦of K-factors cannot be stored." & "¦"
                        Msg_Text += "¦Please press the Space bar or Right-Click on the K-factor value"
                        Msg_Text += "¦and resolve this error, then try again."
                        Msg_BtnTxt = "O"
                        Msg_BtnDlg = "Y"
                        Msg_Type = "I"
                        ShowMessage(Me)
                        ' Setting OK to False and returning before PutX means nothing is stored
                        ' while any figure is still unresolved.
                        OK = False
                        Exit Sub
                    End If
                    ' Marker rules: "F/x" keeps its last character, anything starting with "L"
                    ' gives "L", and "Free..." gives "F". Any other rating must end in a digit,
                    ' which is stored one higher, so a rating ending in "2" is stored as "3".
                    If FigRating.StartsWith("F/") Then
                        SpaceFill = Strings.Right(FigRating, 1)
                    ElseIf FigRating.StartsWith("L") Then
                        SpaceFill = "L"
                    ElseIf FigRating.StartsWith("Free") Then
                        SpaceFill = "F"
                    Else
                        LastChar = Strings.Right(FigRating, 1)
                        If Not IsNumeric(LastChar) Then
                            Msg_Text = "Figure code error ..." & "¦The code for Figure-" & IVal & " is not acceptable so this Pilot's K-factors"
                            Msg_Text += "¦cannot be stored." & "¦"
                            Msg_Text += "¦Select the K-factor value and press the Space bar or Right-Click"
                            Msg_Text += "¦to resolve this error, then try again."
                            Msg_BtnTxt = "O"
                            Msg_BtnDlg = "Y"
                            Msg_Type = "I"
                            ShowMessage(Me)
                            OK = False
                            Exit Sub
                        Else
                            Dim IntValue As Integer = CInt(Strings.Right(FigRating, 1)) + 1 '0 -> 1 ...
                            SpaceFill = CStr(IntValue)
                        End If
                    End If
                End If
                StringToPut &= FigCode.PadRight(3) & SpaceFill
            End If
        Next IVal
        ' If every slot is blank, the string is only spaces and nothing is written. Otherwise
        ' padding to 80 puts the suffix at a fixed column.
        If Trim(StringToPut) > "" Then
            StringToPut = StringToPut.PadRight(80)
        Else
            Exit Sub
        End If
        Select Case SeqType
            Case SeqFr
                StringToPut &= "-F"
            Case SeqFk
                StringToPut &= "-K"
            Case SeqFu
                ' For SeqFu sequences, the sixth character of the selected ComboFUident item plus
                ' "U" is used, or "-U" when nothing is selected. Any other SeqType gets no suffix.
                If Me.ComboFUident.SelectedIndex >= 0 Then
                    StringToPut &= Mid(Me.ComboFUident.SelectedItem.ToString, 6, 1) & "U"
                Else
                    StringToPut &= "-U"
                End If
        End Select
        PutX(FigLK & Fig, StringToPut)

    End Sub

#End Region

#End Region

#Region "Loading K-factors & Penalties via Import"

    Private Sub Menu_TitleEdit_Click(sender As Object, e As EventArgs) Handles Menu_TitleEdit.Click
        ' The menu caption is replaced by whatever FlipOutputTitleText returns for it, so each
        ' click toggles the title text.
        Me.Menu_TitleEdit.Text = FlipOutputTitleText(Menu_TitleEdit)
    End Sub

    ''' <summary>
    ''' Writes keys such as "seq03_oak1title" and "seq03_pen05value". GetCheckBoxStates must run
    ''' first because CBx is read right after it. CBx slots 1-3 map to the overall K's, 4-7 to
    ''' pen01-04, 8-11 to pen05-08, 12 to pen09 and 13 to pen10. The local OK is a String here and
    ''' is separate from the form-level OK.
    ''' </summary>
    Private Sub UpdateDraratiaCtxPenalties()
        'Create the "seqX_oakY" database entries
        Dim I As Integer
        Dim SeqPrefix As String = "seq" & Me.SeqNum.ToString.PadLeft(2, "0"c) & "_"
        Dim OK, Wks, Wng, Crs, Hgt, Val, Key As String
        Dim tmp As String
        GetCheckBoxStates()
        Wks = ""

        For I = 1 To 3 'the three pens are: a) wks, b) crs, c) hgt
            Key = Me.Pan_Ko.Controls("Txt_Ot0" & I).Text
            PutX(SeqPrefix & "oak" & I & "title", Key)
            Val = Me.Pan_Ko.Controls("Txt_OK0" & I).Text
            PutX(SeqPrefix & "oak" & I & "value", Val)
            PutX(SeqPrefix & "oak" & I & "active", CBx(I))
        Next
        For I = 1 To 4 'the four point penalties are: 1) tibs, 2) wingwalking, 3) buffering & power-on spins, & 4) plane-mass
            Key = Me.Pan_Pens.Controls("Txt_Pn0" & I).Text
            Val = Me.Pan_Pens.Controls("Txt_Va0" & I).Text
            PutX(SeqPrefix & "pen" & I.ToString.PadLeft(2, "0"c) & "title", Key)
            PutX(SeqPrefix & "pen" & I.ToString.PadLeft(2, "0"c) & "value", Val)
            PutX(SeqPrefix & "pen" & I.ToString.PadLeft(2, "0"c) & "active", CBx(I + 3))
        Next
        ' This loop continues the numbering from the first one, so I=1 maps to pen05, control
        ' Txt_Pn05 and CBx(8).
        For I = 1 To 4 'the four 'point penalties are: 5)
            Key = Me.Pan_Pens.Controls("Txt_Pn0" & I + 4).Text
            Val = Me.Pan_Pens.Controls("Txt_Va0" & I + 4).Text
            PutX(SeqPrefix & "pen" & (I + 4).ToString.PadLeft(2, "0"c) & "title", Key)
            PutX(SeqPrefix & "pen" & (I + 4).ToString.PadLeft(2, "0"c) & "value", Val)
            PutX(SeqPrefix & "pen" & (I + 4).ToString.PadLeft(2, "0"c) & "active", CBx(I + 7))
        Next

        tmp = ""
        If Me.Chk_Pn09.Checked Then Wks = "A" Else Wks = "N"
        Key = Me.Pan_Pens.Controls("Txt_Pn09").Text
        Hgt = Me.Pan_Pens.Controls("Txt_Va09").Text
        Crs = Me.Pan_Pens.Controls("Txt_Va15").Text
        ' Penalty 9's min comes from two boxes, Txt_Va15 and Txt_Va09. MinsSecsToSecs combines
        ' them into tmp, which is padded to four characters. If both boxes are blank, the entry is
        ' stored empty.
        If Trim(Crs) > "" Or Trim(Hgt) > "" Then
            MinsSecsToSecs(tmp, Crs, Hgt)
            Val = tmp.PadRight(4)
        Else
            Val = ""
        End If
        ' The max uses the same pairing with Txt_Va16 and Txt_Va10. tmp is overwritten again
        ' rather than reset between the two calls.
        Crs = Me.Pan_Pens.Controls("Txt_Va16").Text
        Hgt = Me.Pan_Pens.Controls("Txt_Va10").Text
        If Trim(Crs) > "" Or Trim(Hgt) > "" Then
            MinsSecsToSecs(tmp, Crs, Hgt)
            Wng = tmp.PadRight(4)
        Else
            Wng = ""
        End If
        OK = Me.Pan_Pens.Controls("Txt_Va11").Text
        PutX(SeqPrefix & "pen09active", CBx(12))
        PutX(SeqPrefix & "pen09title", Key)
        PutX(SeqPrefix & "pen09minval", Val)
        PutX(SeqPrefix & "pen09maxval", Wng)
        PutX(SeqPrefix & "pen09rate", OK)

        If Me.Chk_Pn10.Checked Then Wks = "A" Else Wks = "N"
        Key = Me.Pan_Pens.Controls("Txt_Pn10").Text
        ' Penalty 10's min, max and rate are stored as typed, without any conversion.
        Val = Me.Pan_Pens.Controls("Txt_Va12").Text
        Wng = Me.Pan_Pens.Controls("Txt_Va13").Text
        OK = Me.Pan_Pens.Controls("Txt_Va14").Text
        PutX(SeqPrefix & "pen10active", CBx(13))
        PutX(SeqPrefix & "pen10title", Key)
        PutX(SeqPrefix & "pen10minval", Val)
        PutX(SeqPrefix & "pen10maxval", Wng)
        PutX(SeqPrefix & "pen10rate", OK)

    End Sub

    Private Sub ImportOpenAeroKs_Click(sender As Object, e As EventArgs) Handles BtnMenu_ImportOpenAeroK.Click, Ctx_ImportOpenAero.Click, MainMenu_ImportOpenAeroKs.Click
        ' When Slock is "Y", the import is ignored without a message.
        If Slock = "Y" Then Exit Sub

        'Check if any data is present and warn that messy overwrite follows import
        If Me.Txt_Kf01.Text > "" Or Me.Lab_FP01.Text > "" Then
            Msg_Text = "Sequence not clear ..." & "¦This sequence already has some data which may be"
            Msg_Text += "¦over-written during a Visio/OpenAero file import." & "¦"
            Msg_Text += "¦Do you wish to continue?"
            Msg_BtnTxt = "Yes¦No"
            Msg_BtnDlg = "YN"
            Msg_Type = "I"
            If ShowMessage(Me) = "N" Then
                Exit Sub
            End If
        End If

        ' The dialog receives PorG before it opens. After it closes, the form-level OK decides
        ' whether the import result is used.
        Frm_KpImportOpenAeroVisio.PorG = PorG
        Frm_KpImportOpenAeroVisio.ShowDialog()
        Dim I As Integer
        If Not OK Then Exit Sub
        Kf_Total()
        MakeCopyOfFkFuData()

        ' A P sequence allows up to 4 Link figures and any other allows 2. For example, with PorG
        ' "P" and five labels starting "Link", the "Too many Links" message reports 5 against 4.
        Dim MaxLink As Integer = 2
        If PorG = "P" Then MaxLink = 4
        Dim Links, SuperFams As Integer
        Links = 0 : SuperFams = 0
        ' In SeqFu sequences, labels starting "Link" are counted as links. Any other non-empty
        ' label counts toward SuperFams.
        For I = 1 To 20
            Dim LabF As Label = CType(Me.Kf_Panel.Controls("Lab_FP" & Format(I, "00")), Label)
            If SeqType = SeqFu And LabF.Text.StartsWith("Link") Then
                Links += 1
            ElseIf LabF.Text > "" Then
                SuperFams += 1
            End If
        Next

        ' These checks only warn the user. The imported data stays on screen, and SetIsUpdatedTrue
        ' still runs.
        If SeqType = SeqFu Then
            If Links + SuperFams = 0 Then
                Msg_Text = "No figure data present ..." & "¦The imported sequence has no figure codes!"
                Msg_BtnTxt = "O" : Msg_BtnDlg = "Y" : Msg_Type = "I"
                ShowMessage(Me)
            ElseIf Links = 0 And ComboPilotName.SelectedItem.ToString <> MasterK Then
                Msg_Text = "Not enough links ..." & "¦" & "1-" & MaxLink & " Link figures are required in the imported sequence!"
                Msg_BtnTxt = "O" : Msg_BtnDlg = "Y" : Msg_Type = "I"
                ShowMessage(Me)
            ElseIf Links > MaxLink Then
                Msg_Text = "Too many Links ..." & "¦The imported sequence has " & Links & " Link figures but only " & MaxLink & " are allowed!"
                Msg_BtnTxt = "O" : Msg_BtnDlg = "Y" : Msg_Type = "I"
                ShowMessage(Me)
            End If


        ElseIf SeqType = SeqFr And Lab_SeqStyle.Text.Contains("FairPlay") Then
            If SuperFams = 0 Then
                Msg_Text = "SuperFamilies missing ..." & "¦There are no SuperFamilies in the imported sequence!"
                Msg_BtnTxt = "O" : Msg_BtnDlg = "Y" : Msg_Type = "I"
                ShowMessage(Me)
            End If
        End If
        SetIsUpdatedTrue()

    End Sub

    ''' <summary>
    ''' The action is chosen by comparing sender.ToString with the menu text. Only the exact long
    ''' import caption gets the overwrite warning, although both import captions select ImpExp_Set
    ''' 0. txt2 is never filled, so only txt1 can trigger the prompt.
    ''' </summary>
    Private Sub Btn_ImpExp_Functions(ByVal sender As Object, ByVal e As EventArgs) Handles BtnMenu_ImportStoredKP.Click, BtnMenu_ExportStoredKP.Click, Ctx_ImportKP.Click, Ctx_ExportKP.Click, MainMenu_ImportKP.Click, MainMenu_ExportKP.Click
        Dim I As Integer
        Dim txt1, txt2 As String

        'Fixes a problem of calling this when sender is not a menu item.  
        If sender.ToString = "Import:    Stored K-factors and Penalties" Then

            txt1 = "" : txt2 = ""
            If Me.Txt_Kf01.Text > "" Then
                txt1 = "¦K-factor and/or Penalty" &
                  " data that you Import will" &
                  "¦over-write any data that is on-screen right now." & "¦"
            End If
            If txt1 > "" Or txt2 > "" Then
                Msg_Text = "Please note ..." & "¦"
                Msg_Text += txt1 + txt2
                Msg_Text += "¦Do you wish to continue?"
                Msg_BtnTxt = "Yes¦No"
                Msg_BtnDlg = "YN"
                Msg_Type = "I"
                If ShowMessage(Me) = "N" Then Exit Sub
            End If
        End If

        'Call up new form GUI ...
        Xloc = Me.Location.X : Yloc = Me.Location.Y

        ' The three flags tell the dialog what data is already on screen. FigK is set when the
        ' first figure box has text, OallK when any of Chk_OK1-3 is checked, and Pens when any of
        ' Chk_Pn01-10 is checked.
        Frm_KPExportImport.FigK = False : Frm_KPExportImport.OallK = False : Frm_KPExportImport.Pens = False

        Select Case sender.ToString
            Case "Import:    Stored K-factors and Penalties", "Import:    Stored K's and P's"
                Frm_KPExportImport.ImpExp_Set = 0 'For K1: all Figure K's, for K2: open K's, power-factor Normalization & buffering penalties

            Case Else
                Frm_KPExportImport.ImpExp_Set = 1 'For K1: all Figure K's, for K2: open K's, power-factor Normalization & buffering penalties
        End Select

        If Txt_Kf01.Text > "" Then Frm_KPExportImport.FigK = True

        'Get Contest setting that we don't want to touch ...
        Dim Chk As CheckBox
        For I = 1 To 3
            Chk = CType(Me.Pan_Ko.Controls("Chk_OK" & I), CheckBox)
            If Chk.Checked Then
                Frm_KPExportImport.OallK = True
                Exit For
            End If
        Next
        For I = 1 To 10
            Chk = CType(Me.Pan_Pens.Controls("Chk_Pn" & Format(I, "00")), CheckBox)
            If Chk.Checked Then
                Frm_KPExportImport.Pens = True
                Exit For
            End If
        Next
        ' Import is reset to 0 before the dialog opens, so closing it without a choice leaves 0
        ' and the handler exits.
        Import = 0
        Frm_KPExportImport.ShowDialog()

        Select Case Import
            Case 0          'not ok
                Exit Sub
            ' A value of 1 imports both parts, 2 imports figure K's only, and 3 imports overall
            ' K's and penalties only.
            Case 1
                ImportFigKonly()
                ImportOallKsAndPs()
            Case 2
                ImportFigKonly()
            Case 3
                ImportOallKsAndPs()
        End Select

        SetIsUpdatedTrue()
        MakeCopyOfFkFuData()

    End Sub

    ''' <summary>
    ''' Reads the text after the 13-character tag "&lt;knownkfacts&gt;" up to the next CrLf. For
    ''' example, a tag at position 1 with CrLf at 40 gives Mid(KPimport, 14, 26). If that tag is
    ''' missing or its value is empty, the same rule is tried with "&lt;fknwnkfacts&gt;". A value
    ''' with no CrLf after it gives P = 0 and is treated as absent.
    ''' </summary>
    Private Sub ImportFigKonly()

        'Read only Fig K's from a pre-1999 aerobats file and apply to on-screen sequence
        Dim AKeys As String = ""
        Dim OK As Integer = 0
        Dim I As Integer = InStr(KPimport, "<knownkfacts>")
        Dim P As Integer = If(I > 0, InStr(I, KPimport, vbCrLf), 0) 'eg 9=CR, 12=LF, 122 chars in entire line
        If (P - I) > 13 Then
            AKeys = Mid(KPimport, I + 13, P - I - 13)
            OK = 1
        Else
            I = InStr(KPimport, "<fknwnkfacts>")
            P = If(I > 0, InStr(I, KPimport, vbCrLf), 0) 'eg 9=CR, 12=LF, 122 chars in entire line
            If (P - I) > 13 Then
                AKeys = Mid(KPimport, I + 13, P - I - 13)
                OK = 2
            End If
        End If

        ' If neither tag yields text, on-screen figures are left unchanged.
        If AKeys = "" Or OK = 0 Then Exit Sub

        Select Case OK
            Case 1 ' = 1 means known k's in fs format
                DisplayKnownKs(AKeys)
            Case 2 ' = 2 means Unknown k's in fk format
                ' The second format is handed on with four leading spaces added.
                DoK2KsandSFWork(("    " & AKeys))
        End Select

    End Sub

    ''' <summary>
    ''' Fills the overall-K and penalty controls from KPimport using GetFx. The keys carry no
    ''' "seqNN_" prefix, unlike the keys written by UpdateDraratiaCtxPenalties. Everything is
    ''' cleared first, so the import replaces the on-screen values rather than merging with them.
    ''' </summary>
    Private Sub ImportOallKsAndPs()
        Dim Msg As String
        Dim DatA As String
        Dim J As Integer
        Dim W As Boolean
        Dim CHK As CheckBox
        Dim TXT As TextBox

        ClearOKsAndPenalties()

        '1. overall k's ...
        DatA = GetFx("oak1active", KPimport)
        CHK = CType(Me.Pan_Ko.Controls("Chk_OK1"), CheckBox) : SetCheckState(CHK, DatA)
        Txt_Ot01.Text = GetFx("oak1title", KPimport)
        Txt_OK01.Text = GetFx("oak1value", KPimport)
        DatA = GetFx("oak2active", KPimport)
        CHK = CType(Me.Pan_Ko.Controls("Chk_OK2"), CheckBox) : SetCheckState(CHK, DatA)
        Txt_Ot02.Text = GetFx("oak2title", KPimport)
        Txt_OK02.Text = GetFx("oak2value", KPimport)
        DatA = GetFx("oak3active", KPimport)
        CHK = CType(Me.Pan_Ko.Controls("Chk_OK3"), CheckBox) : SetCheckState(CHK, DatA)
        Me.Pan_Ko.Controls("Txt_Ot03").Text = GetFx("oak3title", KPimport)
        Me.Pan_Ko.Controls("Txt_OK03").Text = GetFx("oak3value", KPimport)

        '2. penalties ...
        For J = 1 To 8

            ' Builds "pen01" to "pen08". Each one fills its checkbox, title box Txt_PnNN and value
            ' box Txt_VaNN.
            Msg = "pen" & J.ToString.PadLeft(2, "0"c)

            DatA = GetFx(Msg & "active", KPimport)
            CHK = CType(Me.Pan_Pens.Controls("Chk_Pn" & Format(J, "00")), CheckBox) : SetCheckState(CHK, DatA)
            DatA = GetFx(Msg & "title", KPimport)
            TXT = CType(Me.Pan_Pens.Controls("Txt_Pn" & Format(J, "00")), TextBox)
            TXT.Text = DatA
            DatA = GetFx(Msg & "value", KPimport)
            TXT = CType(Me.Pan_Pens.Controls("Txt_Va" & Format(J, "00")), TextBox)
            TXT.Text = DatA

        Next J

        ' W records whether penalty 9 is active ("A"). When it is, blank min, max and rate are
        ' imported as "0".
        W = False
        Msg = GetFx("pen09active", KPimport)
        CHK = CType(Me.Pan_Pens.Controls("Chk_Pn09"), CheckBox) : SetCheckState(CHK, Msg)
        If Msg = "A" Then W = True
        Msg = GetFx("pen09title", KPimport)
        TXT = CType(Me.Pan_Pens.Controls("Txt_Pn09"), TextBox)
        TXT.Text = Msg

        DatA = "" : Dim DatB As String = ""
        Msg = GetFx("pen09minval", KPimport)
        If W And Msg = "" Then Msg = "0"
        ' DatA goes to Txt_Va15/16 and DatB to Txt_Va09/10, the reverse of MinsSecsToSecs in
        ' UpdateDraratiaCtxPenalties.
        SecsToMinsSecs(Msg, DatA, DatB) : TXT = CType(Me.Pan_Pens.Controls("Txt_Va09"), TextBox) : TXT.Text = DatB
        TXT = CType(Me.Pan_Pens.Controls("Txt_Va15"), TextBox) : TXT.Text = DatA

        DatA = "" : DatB = ""
        ' The max is split the same way as the min, but into Txt_Va16 and Txt_Va10.
        Msg = GetFx("pen09maxval", KPimport)
        If W And Msg = "" Then Msg = "0"
        SecsToMinsSecs(Msg, DatA, DatB) : TXT = CType(Me.Pan_Pens.Controls("Txt_Va10"), TextBox) : TXT.Text = DatB
        TXT = CType(Me.Pan_Pens.Controls("Txt_Va16"), TextBox) : TXT.Text = DatA
        Msg = GetFx("pen09rate", KPimport)
        If W And Msg = "" Then Msg = "0"
        TXT = CType(Me.Pan_Pens.Controls("Txt_Va11"), TextBox) : TXT.Text = Msg

        ' Penalty 10 follows the same W rule, but its min, max and rate go straight into Txt_Va12,
        ' Txt_Va13 and Txt_Va14 without splitting.
        W = False
        Msg = GetFx("pen10active", KPimport)
        CHK = CType(Me.Pan_Pens.Controls("Chk_Pn10"), CheckBox) : SetCheckState(CHK, Msg)
        If Msg = "A" Then W = True
        Msg = GetFx("pen10title", KPimport)
        TXT = CType(Me.Pan_Pens.Controls("Txt_Pn10"), TextBox) : TXT.Text = Msg
        Msg = GetFx("pen10minval", KPimport)
        If W And Msg = "" Then Msg = "0"
        TXT = CType(Me.Pan_Pens.Controls("Txt_Va12"), TextBox) : TXT.Text = Msg
        Msg = GetFx("pen10maxval", KPimport)
        If W And Msg = "" Then Msg = "0"
        TXT = CType(Me.Pan_Pens.Controls("Txt_Va13"), TextBox) : TXT.Text = Msg
        Msg = GetFx("pen10rate", KPimport)
        If W And Msg = "" Then Msg = "0"
        TXT = CType(Me.Pan_Pens.Controls("Txt_Va14"), TextBox) : TXT.Text = Msg

    End Sub

#End Region

End Class
