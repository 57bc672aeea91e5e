Partial Public Class Frm_KpFileEditCreate
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the form's whole layout in code when the form is constructed: InitializeComponent
    ''' makes the menu, the file-detail controls and the K-factor, overall-K and penalty panels in
    ''' fixed pixel positions. It relies on Place and MenuItem to name each control, store it in its
    ''' same-named property by reflection so its event handlers attach, and add it to its parent.
    ''' Dispose releases the shared components container.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    '--- Makes the control named Name (through its WithEvents field when it has one, so that the
    '--- Handles clauses are joined) and places it on Parent
    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    Private Function Place(ByVal C As Control, ByVal Name As String, ByVal Parent As Control, ByVal X As Integer, ByVal Y As Integer,
                           ByVal W As Integer, ByVal H As Integer, Optional ByVal Txt As String = "", Optional ByVal IsField As Boolean = True) As Control
        ' Text is always assigned, so leaving out Txt gives the control blank text.
        C.Name = Name : C.Location = New Point(X, Y) : C.Size = New Size(W, H) : C.Text = Txt
        If IsField Then Me.GetType().GetProperty(Name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic).SetValue(Me, C)
        Parent.Controls.Add(C)
        Return C
    End Function

    Private Sub MenuItem(ByVal Name As String, ByVal Txt As String, ByVal Owner As ToolStripMenuItem)
        Dim M As New ToolStripMenuItem(Txt) With {.Name = Name}
        ' Name must match an existing property, because the result of GetProperty is used without
        ' a check.
        Me.GetType().GetProperty(Name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic).SetValue(Me, M)
        Owner.DropDownItems.Add(M)
    End Sub

    Private Sub InitializeComponent()
        Dim I, Y As Integer
        Me.components = New System.ComponentModel.Container()
        Me.ToolTips = New ToolTip(Me.components)
        Me.Ctx_Fcodes = New ContextMenuStrip(Me.components)
        Me.NewTxb = New TextBox With {.Visible = False}
        Me.NewBtn = New Button With {.Visible = False}
        Me.SuspendLayout()

        '--- Menu
        Me.MenuStrip1 = New MenuStrip With {.Name = "MenuStrip1"}
        Me.UtilitiesToolStripMenuItem = New ToolStripMenuItem(" Toolbox") With {.Name = "UtilitiesToolStripMenuItem"}
        Me.MenuStrip1.Items.Add(Me.UtilitiesToolStripMenuItem)
        Dim U As ToolStripMenuItem = Me.UtilitiesToolStripMenuItem
        MenuItem("Menu_AddNewDataSet", "Add a new data set", U)
        MenuItem("Menu_EditDataSetTitle", "Edit this data set's title", U)
        MenuItem("Menu_DeleteThisDataSet", "Delete this data set", U)
        MenuItem("Menu_RestoreLastDataSet", "Restore the last data set", U)
        MenuItem("Menu_SortDataSets", "Sort the data sets", U)
        Me.ToolStripSeparator1 = New ToolStripSeparator : U.DropDownItems.Add(Me.ToolStripSeparator1)
        MenuItem("Menu_CopyKsAndPs", "Copy the K's and P's", U)
        MenuItem("Menu_PasteKsOnly", "Paste the K-factors only", U)
        MenuItem("Menu_PasteOKsAndPs", "Paste the overall K's and Penalties only", U)
        Me.ToolStripSeparator2 = New ToolStripSeparator : U.DropDownItems.Add(Me.ToolStripSeparator2)
        MenuItem("Menu_SetFigCodesAtoE", "Set figure codes A to E", U)
        MenuItem("Menu_SetFigCodesAtoJ", "Set figure codes A to J", U)
        MenuItem("Menu_ClearAllFigCodes", "Clear all the figure codes", U)
        MenuItem("Menu_ClearKfactors", "Clear the K-factors", U)
        MenuItem("Menu_ClearOallKsandPs", "Clear the overall K's and Penalties", U)
        Me.ToolStripSeparator3 = New ToolStripSeparator : U.DropDownItems.Add(Me.ToolStripSeparator3)
        MenuItem("MenuSaveAsImportFolder", "Save into the Import folder", U)
        MenuItem("MenuSaveNameAsImportFrom", "Save under the Import file name", U)
        MenuItem("MenuSetCurrentYear", "Set the target year to this year", U)
        MenuItem("Menu_SetToNewYear", "Set the target year to the new year", U)
        MenuItem("Menu_SetFileCriteria", "Set all the Save details from the Import file", U)
        Me.ToolStripSeparator4 = New ToolStripSeparator : U.DropDownItems.Add(Me.ToolStripSeparator4)
        MenuItem("Menu_CloseAndExit", "Close and Exit", U)
        Me.ToolStripSeparator5 = New ToolStripSeparator
        Me.ToolStripSeparator6 = New ToolStripSeparator
        Me.Controls.Add(Me.MenuStrip1)

        '--- Data set and file details
        Place(New Label, "Lab_SetNumber", Me, 10, 32, 75, 18, "KP Set № 01")
        Place(New ComboBox, "Combo_DataSets", Me, 87, 29, 308, 21)
        Place(New Button, "Btn_AddNewSet", Me, 400, 28, 80, 23, "Add new set")
        Place(New Button, "Btn_EditDataSetTitle", Me, 484, 28, 80, 23, "Edit title")
        Place(New RadioButton, "Rad_Known", Me, 570, 30, 65, 20, "Known")
        Place(New RadioButton, "Rad_FreeKnown", Me, 635, 30, 85, 20, "Free Known")
        Place(New TextBox, "Txt_ImportFrom", Me, 87, 60, 380, 20)
        Place(New Button, "Btn_BrowseImport", Me, 470, 58, 70, 23, "Import ...")
        Place(New TextBox, "Txt_SourceYear", Me, 545, 60, 45, 20)
        Place(New TextBox, "Txt_SaveTarget", Me, 87, 88, 380, 20)
        Place(New Button, "Btn_BrowseSave", Me, 470, 86, 70, 23, "Save to ...")
        Place(New TextBox, "Txt_TargetYear", Me, 545, 88, 45, 20)
        Place(New TextBox, "Txt_SaveFileName", Me, 87, 116, 200, 20)
        Place(New Button, "Btn_SaveTheFile", Me, 292, 114, 100, 23, "Save the file")
        Place(New PictureBox, "Pbox_FileUpdated", Me, 396, 116, 20, 20)
        Place(New PictureBox, "Pbx_Help", Me, 695, 60, 20, 20)
        Me.NewTxb.Name = "NewTxb" : Me.NewBtn.Name = "NewBtn"

        '--- Figure K-factors, codes and the A-J code boxes
        Place(New Panel, "Pan_Kf", Me, 10, 150, 330, 290)
        Place(New Label, "HdrStrip_KFs", Pan_Kf, 0, 0, 330, 18, "  K-factors and figure codes:")
        Place(New Label, "Label_Fig", Pan_Kf, 5, 20, 30, 15, "Fig")
        Place(New Label, "Label_K", Pan_Kf, 40, 20, 30, 15, "K")
        Place(New Label, "Label_SFleft", Pan_Kf, 80, 20, 45, 15, "Code")
        For I = 1 To 20
            Y = 38 + 22 * ((I - 1) Mod 10)
            Dim X As Integer = If(I <= 10, 5, 170)
            Pan_Kf.Controls.Add(New Label With {.Text = CStr(I), .Location = New Point(X, Y + 3), .Size = New Size(25, 15)})
            Place(New TextBox, "Txt_Kf" & Format(I, "00"), Pan_Kf, X + 30, Y, 40, 20)
            Place(New Label, "Lab_Fcode" & Format(I, "00"), Pan_Kf, X + 75, Y + 3, 40, 15)
            If I <= 10 Then Place(New CheckBox, "Chk_" & Chr(I + 64), Pan_Kf, 125, Y, 40, 20, Chr(I + 64), False)
        Next
        Place(New Label, "Label_TotalK", Pan_Kf, 170, 262, 60, 18, "Total K")
        Place(New Label, "Label_Total", Pan_Kf, 235, 262, 50, 18)

        '--- Overall K's
        Place(New Panel, "Pan_Ok", Me, 350, 150, 370, 95)
        Place(New Label, "HdrStrip_61", Pan_Ok, 0, 0, 370, 18, "  Overall K's:")
        For I = 1 To 3
            Y = 20 + 24 * (I - 1)
            Place(New CheckBox, "Chk_OK" & I, Pan_Ok, 5, Y, 20, 20)
            Place(New TextBox, "Txt_Ot0" & I, Pan_Ok, 28, Y, 230, 20)
            Place(New TextBox, "Txt_OK0" & I, Pan_Ok, 265, Y, 45, 20)
        Next

        '--- Penalties: 1-8 title and value; 9 min (min + sec), max (min + sec) and rate; 10 min, max and rate
        Place(New Panel, "Pan_Pe", Me, 350, 250, 370, 280)
        Place(New Panel, "Panel1", Pan_Pe, 0, 0, 370, 18)
        For I = 1 To 10
            Y = 20 + 24 * (I - 1)
            Place(New CheckBox, "Chk_Pn" & Format(I, "00"), Pan_Pe, 5, Y, 20, 20)
            Place(New TextBox, "Txt_Pn" & Format(I, "00"), Pan_Pe, 28, Y, If(I <= 8, 230, 150), 20)
            If I <= 8 Then Place(New TextBox, "Txt_Va" & Format(I, "00"), Pan_Pe, 265, Y, 45, 20)
        Next
        Y = 20 + 24 * 8
        Place(New TextBox, "Txt_Va15", Pan_Pe, 182, Y, 20, 20) : Place(New TextBox, "Txt_Va09", Pan_Pe, 204, Y, 25, 20)
        Place(New TextBox, "Txt_Va16", Pan_Pe, 235, Y, 20, 20) : Place(New TextBox, "Txt_Va10", Pan_Pe, 257, Y, 25, 20)
        Place(New TextBox, "Txt_Va11", Pan_Pe, 288, Y, 30, 20)
        Y += 24
        Place(New TextBox, "Txt_Va12", Pan_Pe, 182, Y, 47, 20)
        Place(New TextBox, "Txt_Va13", Pan_Pe, 235, Y, 47, 20)
        Place(New TextBox, "Txt_Va14", Pan_Pe, 288, Y, 30, 20)

        Me.AutoScaleDimensions = New SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = AutoScaleMode.Font
        Me.ClientSize = New Size(730, 540)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Frm_KpFileEditCreate"
        Me.Text = "  K-factors and Penalties data sets"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    ''' <summary>
    ''' This is the only handler here, and it just closes the form.
    ''' </summary>
    Private Sub Menu_CloseAndExit_Click(sender As Object, e As EventArgs) Handles Menu_CloseAndExit.Click
        Close()
    End Sub

End Class
