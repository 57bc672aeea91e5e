Partial Public Class Frm_FO_CreateAll
    Inherits System.Windows.Forms.Form

    Public WithEvents Lab_Status As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents Lab_HeightExt As System.Windows.Forms.Label
    Public WithEvents Lab_Version As System.Windows.Forms.Label

#Region "Form Load"

    Private Sub Frm_FO_CreateAll_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Loads this form ************************************************************************************************************************************************

        LocateForm(Me, Xloc, 70, Yloc, 35) 'Always locate the form first to avoid a jerking cursor when the mouse is moved.
        LoadCtxFile()
        Me.Width = 592
        FormIsLoaded = False

        ShowComboGroups = True
        ' Reset before the fill so the empty check below reflects only this fill, not a count left
        ' from an earlier use.
        NumSeqs = 0
        FillSeqGrpCombo(Me, ComboSeq, "", NumSeqs, False)

        ' If the fill found no sequences, the form closes here, before the combo, group headings,
        ' timers and drag handlers are set, so none of the steps below run.
        If NumSeqs = 0 Then Me.Close() : Exit Sub

        ' Cleared first so the combo holds exactly these three choices, at indexes 0 (top), 1
        ' (anywhere) and 2 (bottom).
        Combo_RandHandle.Items.Clear()
        Combo_RandHandle.Items.Add("H/C's go to the Top")
        Combo_RandHandle.Items.Add("H/C's go anywhere")
        Combo_RandHandle.Items.Add("H/C's to the Bottom")

        SetUpdated(False)

        Menu_TitleEdit.Text = SetOutputTitleText(Menu_TitleEdit)

        ' Runs before the group headings and timer intervals below are set.
        PopulateForm(sender, e) 'See if it's possible to populate with the details in the .ctx file

        'Set up the Order Groups.
        GrpHdr1 = "Warm-Up"
        GrpHdr2 = "Flying Order"
        GrpHdr3 = "Pilots not included in the Flying Order list"

        Menu_PasteCopiedFO.Enabled = False
        Btn_Output.Enabled = True
        BtnSaveCloseClicked = False

        Timer_ClearUp.Interval = 700
        Timer_DragStart.Interval = 250
        Timer_LabCopyPaste.Interval = 2500
        Timer_NotNow.Interval = 100
        ' Intervals are in milliseconds, so 700 ms, 250 ms, 2.5 s and 100 ms. Only Timer_NotNow is
        ' started here. The others keep their intervals until started.
        Timer_NotNow.Start()
        Timer_DropList.Interval = 250

        SetSaveReqd = False

        Pan_Version.Visible = False
        Pan_Version.Enabled = False

        GetxFlags()
        ' The Mid statement overwrites only character 36 of Flags and keeps its length. It must
        ' sit between GetxFlags and PutxFlags, or the change would be lost or overwritten.
        Mid(Flags, 36, 1) = "Y"
        PutxFlags()

        'Set all these dimensions to nothing to avoid possibility of 'left over' information carried from any reopening of the form
        DragSource = Nothing
        DragDest = Nothing


        ' These drag handlers are attached with AddHandler rather than Handles, so they are live
        ' only once load reaches this point.
        AddHandler LstV_FlyOrd.MouseDown, AddressOf LstV_MouseDown
        AddHandler LstV_FlyOrd.DragOver, AddressOf LstV_DragOver
        AddHandler LstV_FlyOrd.DragDrop, AddressOf LstV_DragDrop

        Me.Show()

    End Sub

#End Region

End Class
