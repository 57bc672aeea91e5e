''' <summary>
''' Lets the user pick a national or team flag from a list and hands back its Flag_TLA entry in the
''' shared FlagSelected variable. On load the form sits beside Frm_FlagSetTLAs, fills its list view
''' from the 1-based Flag_TLA and Flag_Name arrays and clears FlagSelected, so closing without a
''' pick leaves it empty. Typing a letter jumps to the first matching name. Selecting an item
''' enables the transfer button, and a double-click or that button stores the entry and closes the
''' form.
''' </summary>
Public Class Frm_FlagImports

    Private Sub Frm_TeamFlags_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Xadd = Frm_FlagSetTLAs.Location.X + Frm_FlagSetTLAs.Width + 10                                 'Form location adjustment
        ' Keeps the right edge on screen, e.g. LCD.Width 1024 and Me.Width 300 clamp X to 724.
        If (Xadd + Me.Width) > LCD.Width Then 'LCD variable is screen width, not in MC co-ordinate space, but in pixels matching LCD settings
            Xadd = LCD.Width - Me.Width
        End If
        Yadd = Frm_FlagSetTLAs.Location.Y
        Me.SetDesktopLocation(Xadd, Yadd)

        ' Uses the last two characters of Ident1 as the line number; Val turns "07" into 7.
        Me.Text = "  Assign National/Team flag to line " & Val(Strings.Right(Ident1, 2))
        ImageList_AddFlags(ImageList_NatFlags)
        Dim objLstVitem As ListViewItem
        If LstV_Flags.Items.Count > 0 Then                     'Remove any existing items
            ' Removing item 0 once per original count empties the list, because the remaining
            ' items shift down after each removal.
            For cntr As Integer = 0 To LstV_Flags.Items.Count - 1
                LstV_Flags.Items(0).Remove()
            Next
        End If
        ' Array entry cntr becomes list item and image index cntr - 1.
        For cntr As Integer = 1 To UBound(Flag_TLA)
            objLstVitem = LstV_Flags.Items.Add("", cntr - 1)
            objLstVitem.SubItems.Add(Flag_TLA(cntr))
            objLstVitem.SubItems.Add(Flag_Name(cntr))
        Next
        Btn_Transfer.Enabled = False
        FlagSelected = ""
    End Sub

    Private Sub ShowCountry(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        Dim Initial As String = e.KeyChar
        If Initial >= "A" And Initial <= "z" Then
            Dim count As Integer
            Dim ItemToSelect As Integer = -1
            ' Finds the first name in array order that starts with the key in either case; with no
            ' match the selection stays and the key is left unhandled.
            For count = 1 To UBound(Flag_Name)
                If Flag_Name(count).StartsWith(UCase(Initial)) Or Flag_Name(count).StartsWith(LCase(Initial)) Then
                    ItemToSelect = count - 1
                    Exit For
                End If
            Next count
            If ItemToSelect >= 0 Then
                LstV_Flags.Items(ItemToSelect).EnsureVisible()
                LstV_Flags.Items(ItemToSelect).Selected = True
                LstV_Flags.Items(ItemToSelect).Focused = True
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub LstV_Flags_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LstV_Flags.SelectedIndexChanged
        Btn_Transfer.Enabled = True
    End Sub

    Private Sub LstV_Flags_FlagSelected(ByVal sender As Object, ByVal e As System.EventArgs) Handles LstV_Flags.DoubleClick, Btn_Transfer.Click
        If LstV_Flags.SelectedIndices.Count = 0 Then Exit Sub
        ' Adds 1 to map the list index back to the 1-based array entry.
        FlagSelected = Flag_TLA(LstV_Flags.SelectedIndices(0) + 1)
        Me.Close()
    End Sub


End Class
