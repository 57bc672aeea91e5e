''' <summary>
''' Form for editing image brightness, contrast and either placement factors or a scale preset,
''' stored as an XML file. On load it positions itself, fills its controls through GetImageFactors
''' and selects the radio button that matches the left value. The two checkboxes act as a mutually
''' exclusive mode switch, and each enables its own panel. Saving builds the XML text by
''' concatenation, writes it and closes the form.
''' </summary>
Public Class Frm_SequenceImageQuality

    Private Sub Frm_SequenceImageQuality_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LocateForm(Me, Xloc + 55, 100, Yloc + 80, 55)
        SeqImageFactors()
    End Sub
    Private Sub SeqImageFactors()
        Call GetImageFactors(Lab_ScreenSize.Text, NUD_Brightness.Value, NUD_Contrast.Value, Chk_1.Checked, Chk_2.Checked, NUD_Left.Value, NUD_Top.Value, NUD_Width.Value, NUD_Height.Value)
        ' Only the five preset values select a radio button. For example, a left value of 1.5
        ' checks Rad_150, while 1.3 leaves every radio button as it was.
        Select Case NUD_Left.Value
            Case 1 : Rad_100.Checked = True
            Case 1.25D : Rad_125.Checked = True
            Case 1.5D : Rad_150.Checked = True
            Case 1.75D : Rad_175.Checked = True
            Case 2 : Rad_200.Checked = True
        End Select
    End Sub
    ''' <summary>
    ''' Both checkboxes share this Click handler, and the sender's name picks the branch. Setting
    ''' both states explicitly keeps exactly one box checked, so clicking the checked box again does
    ''' not clear it.
    ''' </summary>
    Private Sub Chk_1_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_1.Click, Chk_2.Click
        If sender.name = "Chk_1" Then
            Chk_1.Checked = True
            Chk_2.Checked = False
            Pan_1.Enabled = True : Pan_1.BorderStyle = BorderStyle.FixedSingle
            Pan_2.Enabled = False : Pan_2.BorderStyle = BorderStyle.None
        Else
            Chk_1.Checked = False
            Chk_2.Checked = True
            Pan_1.Enabled = False : Pan_1.BorderStyle = BorderStyle.None
            Pan_2.Enabled = True : Pan_2.BorderStyle = BorderStyle.FixedSingle
        End If
    End Sub
    Private Sub Btn_DefaultBrtCon_Click(sender As Object, e As EventArgs) Handles Btn_DefaultBrtCon.Click
        NUD_Brightness.Value = -5
        NUD_Contrast.Value = 5
    End Sub

    Private Sub Btn_DefaultWideHigh_Click(sender As Object, e As EventArgs) Handles Btn_DefaultWideHigh.Click
        NUD_Width.Value = 1 : NUD_Height.Value = 1 : NUD_Left.Value = 1 : NUD_Top.Value = 1
        NUD_Width.Value = 1 : NUD_Height.Value = 1
    End Sub
    Private Sub SaveAndExit() Handles Btn_SaveClose.Click
        Dim Scale As Boolean = True
        Dim CdElmnts As String = ""
        Dim St As String = "<?xml version=""1.0"" encoding=""UTF-8""?>" & Chr(13) & Chr(10) & "<doc>" & Chr(13) & Chr(10)
        St &= "<brightness>" & NUD_Brightness.Value & "</brightness>" & Chr(13) & Chr(10)
        St &= "<contrast>" & NUD_Contrast.Value & "</contrast>" & Chr(13) & Chr(10)
        ' Scale is always True, so this first branch runs when Chk_1 is checked. Despite the
        ' variable's name, that branch writes the "Resol" type with the four numeric values.
        Select Case Chk_1.Checked
            Case Scale
                St &= "<type>Resol</type>" & Chr(13) & Chr(10)
                ' Formatting with "0.00" pads values to two decimals, so 1.5 is written as "1.50".
                St &= "<left>" & Format(NUD_Left.Value, "0.00") & "</left>" & Chr(13) & Chr(10)
                St &= "<top>" & Format(NUD_Top.Value, "0.00") & "</top>" & Chr(13) & Chr(10)
                St &= "<width>" & Format(NUD_Width.Value, "0.00") & "</width>" & Chr(13) & Chr(10)
                St &= "<height>" & Format(NUD_Height.Value, "0.00") & "</height>" & Chr(13) & Chr(10)
            Case Else
                St &= "<type>Scale</type>" & Chr(13) & Chr(10)
                ' If none of the 1.25 to 2.00 buttons is checked, the value falls back to "1.00".
                ' The chosen value, such as "1.50", is written to all four elements.
                If Rad_200.Checked Then
                    CdElmnts = "2.00"
                ElseIf Rad_125.Checked Then
                    CdElmnts = "1.25"
                ElseIf Rad_150.Checked Then
                    CdElmnts = "1.50"
                ElseIf Rad_175.Checked Then
                    CdElmnts = "1.75"
                Else
                    CdElmnts = "1.00"
                End If
                St &= "<left>" & CdElmnts & "</left>" & Chr(13) & Chr(10)
                St &= "<top>" & CdElmnts & "</top>" & Chr(13) & Chr(10)
                St &= "<width>" & CdElmnts & "</width>" & Chr(13) & Chr(10)
                St &= "<height>" & CdElmnts & "</height>" & Chr(13) & Chr(10)
        End Select
        St &= "</doc>" & Chr(13) & Chr(10)
        ' WriteAllText replaces any existing file in DirSupp.
        System.IO.File.WriteAllText(DirSupp & "/imgfactors.xml", St)
        Me.Close()
    End Sub
End Class
