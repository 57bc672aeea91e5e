Partial Public Class Frm_SequenceImageEditor
  Inherits System.Windows.Forms.Form

  Public Sub New()
    InitializeComponent()
  End Sub

  '--- Sets a control, menu item or component into its WithEvents field, so that the Handles
  '--- clauses are joined to it
  'Form overrides dispose to clean up the component list.
  <System.Diagnostics.DebuggerNonUserCode()> _
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    If disposing AndAlso components IsNot Nothing Then components.Dispose()
    MyBase.Dispose(disposing)
  End Sub

  ''' <summary>
  ''' Make assigns C through a property of the same name, so the name must match a declared member
  ''' or GetProperty returns Nothing and SetValue throws. The control or menu item also gets that
  ''' name.
  ''' </summary>
  Private Function Make(ByVal Name As String, ByVal C As Object) As Object
    Me.GetType().GetProperty(Name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic).SetValue(Me, C)
    If TypeOf C Is Control Then CType(C, Control).Name = Name
    If TypeOf C Is ToolStripItem Then CType(C, ToolStripItem).Name = Name
    Return C
  End Function

  Private Sub Place(ByVal Name As String, ByVal C As Control, ByVal Parent As Control, ByVal X As Integer, ByVal Y As Integer,
                    ByVal W As Integer, ByVal H As Integer, Optional ByVal Txt As String = "")
    Make(Name, C)
    ' Txt defaults to an empty string, so any text set on C beforehand is replaced unless Txt is
    ' passed.
    C.Location = New Point(X, Y) : C.Size = New Size(W, H) : C.Text = Txt
    Parent.Controls.Add(C)
  End Sub

  Private Sub Items(ByVal Owner As ToolStripItemCollection, ParamArray NameAndText() As String)
    ' Arguments come in name/text pairs; with four strings the loop visits I = 0 and 2. An odd
    ' count makes NameAndText(I + 1) go out of range.
    For I As Integer = 0 To UBound(NameAndText) Step 2
      ' A text of "-" adds a named separator instead of a menu item.
      If NameAndText(I + 1) = "-" Then
        Owner.Add(CType(Make(NameAndText(I), New ToolStripSeparator), ToolStripItem))
      Else
        Owner.Add(CType(Make(NameAndText(I), New ToolStripMenuItem(NameAndText(I + 1))), ToolStripItem))
      End If
    Next
  End Sub

  Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container()
    Me.SuspendLayout()
    Make("ToolTip1", New ToolTip(Me.components))
    Make("PrintDocument1", New Printing.PrintDocument)
    Make("PrintDialog1", New PrintDialog With {.UseEXDialog = True})
    For Each T As String In {"Timer_TitleRefresh", "Timer_FormOpen", "Timer_ImgRefresh", "Timer_DropList"}
      Make(T, New Timer(Me.components))
    Next

    '--- Menus: the main menu, the output drop-list and the right-click menu
    Make("MenuStrip1", New MenuStrip)
    Make("ToolStripMenuItem6", New ToolStripMenuItem(" Output"))
    Make("FunctionToolStripMenuItem", New ToolStripMenuItem(" Toolbox"))
    Make("FinshToolStripMenuItem", New ToolStripMenuItem(" Help"))
    MenuStrip1.Items.AddRange({ToolStripMenuItem6, FunctionToolStripMenuItem, FinshToolStripMenuItem})
    Items(ToolStripMenuItem6.DropDownItems, "Menu_PrevList", "Preview the list", "Menu_PrintList", "Print the list", "Menu_DialogList", "Print dialog - list",
          "ToolStripSeparator1", "-", "Menu_Preview4Up", "Preview 4-up", "Menu_Print4Up", "Print 4-up", "Menu_Dialog4Up", "Print dialog - 4-up",
          "ToolStripSeparator2", "-", "Menu_Logo", "Logo control", "Menu_Highlight", "Print highlighter", "Menu_Margins", "Print page size and margins",
          "Menu_TitleEdit", "Output title editing (set in code)")
    Items(FunctionToolStripMenuItem.DropDownItems, "Menu_Save", "Save this image", "Menu_CopyImage", "Copy the image", "Menu_PasteImage", "Paste the image",
          "Menu_ClearGrabImage", "Clear the grabbed image", "Menu_Undo", "Undo", "Menu_DeleteImage", "Delete this stored image", "ToolStripSeparator3", "-",
          "Menu_ShowLibrary", "Sequence images library", "Menu_BoxOutline", "Box outline", "Menu_BrtAndConValues", "Image quality",
          "MenuImageSize", "Image size", "ToolStripSeparator5", "-", "Menu_Defaults", "Contest settings and defaults")
    Items(FinshToolStripMenuItem.DropDownItems, "Menu_Info", "Instructions for this form")
    Make("OutputList", New ContextMenuStrip(Me.components))
    Items(OutputList.Items, "Output_PrevList", "Preview the list", "Output_PrintList", "Print the list", "Output_DialogList", "Print dialog - list",
          "ToolStripSeparator6", "-", "Output_Prev4Up", "Preview 4-up", "Output_Print4Up", "Print 4-up", "Output_Dialog4Up", "Print dialog - 4-up")
    Make("ContextMenuStrip1", New ContextMenuStrip(Me.components))
    Items(ContextMenuStrip1.Items, "ToolStrip_PrevList", "Preview the list", "ToolStrip_PrintList", "Print the list", "ToolStrip_DialogList", "Print dialog - list",
          "ToolStripSeparator7", "-", "ToolStrip_Prev4Up", "Preview 4-up", "ToolStrip_Print4Up", "Print 4-up", "ToolStrip_Dialog4Up", "Print dialog - 4-up",
          "ToolStripSeparator8", "-", "Ctx_Save", "Save this image", "ToolStrip_CopyImage", "Copy the image", "ToolStrip_PasteImage", "Paste the image",
          "ToolStrip_ClearGrabImage", "Clear the grabbed image", "ToolStrip_Undo", "Undo", "ToolStrip_DeleteImage", "Delete this stored image",
          "ToolStripSeparator9", "-", "ToolStrip_ShowLibrary", "Sequence images library", "ToolStrip_BoxOutline", "Box outline", "ToolStrip_Logo", "Logo control",
          "ToolStrip_Highlight", "Print highlighter", "ToolStrip_PageSizeAndMargins", "Print page size and margins",
          "ToolStripSeparator10", "-", "UserOptionsToolStripMenuItem", "Contest settings and defaults", "ToolStripSeparator11", "-", "ToolStrip_Help", "Help")
    Make("ToolStripSeparator4", New ToolStripSeparator)
    Me.ContextMenuStrip = ContextMenuStrip1
    Me.Controls.Add(MenuStrip1)

    '--- Sequence, pilot and Free Unknown version
    Place("HdrStrip_1", New Label, Me, 6, 28, 620, 18, "  Sequence, Pilot and Free Unknown version")
    Place("ComboSeq", New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}, Me, 6, 50, 300, 21)
    Place("Lab_SeqStyle", New Label, Me, 312, 53, 310, 16)
    Place("Rad_Number", New RadioButton, Me, 6, 74, 70, 18, "Number")
    Place("Rad_Level", New RadioButton, Me, 80, 74, 60, 18, "Level")
    Place("Rad_Title", New RadioButton, Me, 144, 74, 60, 18, "Title")
    Place("Lab_Pilot", New Label, Me, 6, 98, 40, 16, "Pilot")
    Place("ComboPilotName", New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}, Me, 50, 96, 256, 21)
    Place("Lab_SortPilotsBy", New Label, Me, 312, 98, 50, 16, "Sort by")
    '--- The pilot sort buttons sit in a panel of their own, apart from the sequence order buttons
    Dim PanSort As New Panel With {.Location = New Point(362, 96), .Size = New Size(200, 18)} : Me.Controls.Add(PanSort)
    Place("Rad_SortPnum", New RadioButton, PanSort, 0, 0, 70, 18, "Number")
    Place("Rad_SortPname", New RadioButton, PanSort, 70, 0, 60, 18, "Name")
    Place("Rad_SortNat", New RadioButton, PanSort, 130, 0, 70, 18, "Nation")
    Place("Lab_Funk", New Label, Me, 6, 122, 80, 16, "F/U version")
    Place("ComboFUident", New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}, Me, 90, 120, 80, 21)
    Place("Lab_Ident", New Label, Me, 176, 123, 130, 16)
    Place("Lab_FunkImg", New Label, Me, 312, 123, 150, 16)
    Place("Lab_FreeImg", New Label, Me, 466, 123, 150, 16)

    '--- The image, its title strip, scroll bars and zoom
    Place("HdrStrip_2", New Label, Me, 6, 146, 620, 18)
    Place("Pbx_Image", New PictureBox With {.BackColor = Color.White, .BorderStyle = BorderStyle.FixedSingle}, Me, 6, 166, 600, 380)
    Place("Lab_NoImage", New Label With {.TextAlign = ContentAlignment.MiddleCenter}, Pbx_Image, 150, 170, 300, 20, "No image")
    Place("Vscrollbar", New VScrollBar, Me, 607, 166, 17, 380)
    Place("Hscrollbar", New HScrollBar, Me, 6, 547, 600, 17)
    Place("Pbx_Title", New PictureBox, Me, 6, 566, 600, 32)
    Place("Size_Zoom", New TrackBar With {.Orientation = Orientation.Vertical}, Me, 628, 166, 40, 380)
    Place("Pan_RePos", New Panel, Me, 628, 550, 20, 20)

    '--- Tools: grab, paste, copy, erase, wind arrow, save
    Place("Panel3", New Panel, Me, 676, 28, 170, 540)
    Place("HdrStrip_4", New Label, Panel3, 0, 0, 170, 18, "  Image tools")
    Place("Btn_GrabNew", New Button, Panel3, 5, 22, 160, 24, "Grab a new image")
    Place("Btn_GrabClipboard", New Button, Panel3, 5, 48, 160, 24, "Clipboard image")
    Place("Btn_CopyImage", New Button, Panel3, 5, 74, 78, 24, "Copy")
    Place("Btn_PasteImage", New Button, Panel3, 87, 74, 78, 24, "Paste")
    Place("Lab_CopiedFilename", New Label, Panel3, 5, 100, 160, 16)
    Place("Btn_ClearGrab", New Button, Panel3, 5, 120, 78, 24, "Clear")
    Place("Btn_Undo", New Button, Panel3, 87, 120, 78, 24, "Undo")
    Place("Pbx_Erase", New PictureBox, Panel3, 5, 150, 24, 24)
    Place("Lab_Erase", New Label, Panel3, 32, 154, 130, 16, "Eraser")
    Place("Panel4", New Panel, Panel3, 5, 180, 160, 50)
    Place("Pbx_WindLeft", New PictureBox, Panel4, 0, 0, 24, 24)
    Place("Rad_WindLeft", New RadioButton, Panel4, 28, 2, 50, 18, "Left")
    Place("Pbx_WindRight", New PictureBox, Panel4, 80, 0, 24, 24)
    Place("Panel5", New Panel, Panel4, 106, 0, 54, 24)
    Place("Rad_WindRight", New RadioButton, Panel5, 0, 2, 54, 18, "Right")
    Place("Pan_Vline1", New Panel, Panel3, 5, 236, 160, 1)
    Place("Btn_Scale", New Button, Panel3, 5, 242, 160, 24, "Image quality")
    Place("Pan_Vline2", New Panel, Panel3, 5, 272, 160, 1)
    Place("Panel6", New Panel, Panel3, 5, 278, 160, 60)
    Place("HdrStrip_6", New Label, Panel6, 0, 0, 160, 18)
    Place("Label2", New Label, Panel6, 0, 20, 160, 16)
    Place("Label3", New Label, Panel6, 0, 38, 160, 16)
    Place("Label5", New Label, Panel3, 5, 342, 160, 16)
    Place("Lab_ImageStatus", New Label, Panel3, 5, 362, 160, 60)
    Place("Btn_Save", New Button, Panel3, 5, 430, 160, 26, "Save the image")
    Place("Btn_Output", New Button, Panel3, 5, 460, 160, 26, "Output")
    Place("Btn_CloseForm", New Button, Panel3, 5, 490, 160, 26, "Close")

    '--- File name and footer
    Place("Pan_Filename", New Panel, Me, 6, 602, 840, 22)
    Place("Pan_Footer", New Panel, Me, 6, 626, 840, 22)

    Me.AutoScaleDimensions = New SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = AutoScaleMode.Font
    Me.ClientSize = New Size(852, 652)
    Me.MainMenuStrip = MenuStrip1
    Me.KeyPreview = True
    Me.Name = "Frm_SequenceImageEditor"
    Me.Text = "  Sequence images"
    Me.ResumeLayout(False)
    Me.PerformLayout()
  End Sub

End Class
