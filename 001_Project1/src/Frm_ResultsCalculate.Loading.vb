Imports System.Globalization.CultureInfo
Imports System.Runtime.InteropServices.Marshal

Partial Public Class Frm_ResultsCalculate
    Inherits System.Windows.Forms.Form

    Private Sub Frm_ResultsCalc_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' When set on entry, positioning, the context load and the flag reset are all skipped.
        If Calc_FpKer = True Then
            'do not load calculation. Faulty parameters handling. Action strings are already displayed in the edit boxes.
        Else
            Location = New Point(Xcalc, Ycalc)

            'put the form to the very front above mainwindow for visualization reasons
            Me.BringToFront()

            LoadCtxFile()  'go to module and load the reduced info database

            ' Emptied before the run so the list only holds problems found by this calculation.
            Frm_ResultsErrorInfo.Lbox_ProbList.Items.Clear()

            'reset calculation causing problem flags
            Calc_NoMrk = False 'No marks or insufficient marks given to perform calculation. Insufficient information available at parameter file. check everything, what is necessary ...proceeds are aborted but most information will be checked
            Calc_Abort = False 'This main flag causes cancel of the whole calculation process skipping any further calcualtion.
            Calc_Prblm = False
            Calc_Error = False 'set if errors related to pilots, judges or (thrown out) entities occur during calculation. This will cause automatic calculation abort and result in errormessages
            Calc_FpKer = False 'set if errors misparameters occur which are not related to pilots, judges or entities (thrown out sequences). This will cause automatic calculation abort and result in errormessages
            Calc_PzRaw = False

            GetxFlags()    'Get flags identifying info like still valid, ever happened, problem happened ...

            CalcBase(sender, e)

        End If

        ' A parameter fault flag already set on entry also lands here, so that case always takes
        ' the abort path without running the calculation.
        If Calc_Error Or Calc_FpKer Then
            Calc_Abort = True
            'error is furthermore indicated and the further process is stopped with the return to the start menu
        End If

        If Calc_Abort = True Then
            Frm_ResultsErrorInfo.Lbox_ProbList.Items.Clear()

            ' Calls the button handler directly to return to the main window. The problem list is
            ' emptied first, so nothing from this run is left in it.
            Frm_ResultsErrorInfo.Btn_GoNoFurther_Click(sender, e)  'back to main window, canceling any further calculation

            Frm_ResultsErrorInfo.Close()
            Me.Close()

        Else
            ' The form closes on both paths, so it lives only for the duration of Load.
            Me.Close()

        End If
    End Sub
End Class
