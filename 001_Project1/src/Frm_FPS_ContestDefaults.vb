''' <summary>
''' On load, places the form, keeps it on top, colours its header strip, then reads the contest
''' settings text and shows each named value in a label.
''' </summary>
Public Class Frm_FPS_ContestDefaults


    Private Sub Frm_ContestDefaultsApp_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        LocateForm(Me, Xinf, 10, Yinf, 0)

        Me.TopMost = True

        SetTheHeaderStripColours(Me)

        Try
            ' Any failure from here on, such as a missing file, goes to the empty Catch, so the
            ' remaining labels keep their designed text.
            Dim param As String = IO.File.ReadAllText(DirAppc & "/fairplay.ctx")

            Lab_FPS1FigConf.Text = GetFx("fps1_figsd", param)
            Lab_FPS1SeqConf.Text = GetFx("fps1_seqsd", param)

            Lab_MinGrp.Text = GetFx("fps1_mingroup", param)

            Lab_Recalc.Text = GetFx("fps1_trigger", param)

            Lab_KnwScores.Text = GetFx("fps1_knownpc", param)
            Lab_UnkScores.Text = GetFx("fps1_unkwnpc", param)

            Lab_FPS2FigConfLo.Text = GetFx("fps2_figsdlo", param)
            Lab_FPS2FigConfHi.Text = GetFx("fps2_figsdhi", param)
            Lab_FPS2SeqConfLo.Text = GetFx("fps2_seqsdlo", param)
            Lab_FPS2SeqConfHi.Text = GetFx("fps2_seqsdhi", param)

            Dim SFlabel As Label

            ' Label and key share the digit: I = 3 fills Lab_SF3 from "sfam03".
            For I As Integer = 0 To 9
                SFlabel = Me.Controls("Lab_SF" & I)
                SFlabel.Text = GetFx("sfam0" & I, param)
            Next

        Catch

        End Try

    End Sub

End Class
