' Exposes a MarkEntered event and routes the held-score-sheet menu click to HeldScoreSheetList.
Partial Class Frm_PilotMarkSheet
    Inherits System.Windows.Forms.Form


    Public Event MarkEntered As MarkEnteredEventHandler

    Private Sub Menu_HeldScoreSheetList_Click(sender As Object, e As EventArgs) Handles Menu_HeldScoreSheetList.Click
        ' Forwards the menu item's own sender and event arguments unchanged.
        HeldScoreSheetList(sender, e)
    End Sub
End Class
