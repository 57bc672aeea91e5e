<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_FlagImports
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_FlagImports))
        Me.LstV_Flags = New System.Windows.Forms.ListView()
        Me.Flag = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.Code = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.Country = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.ImageList_NatFlags = New System.Windows.Forms.ImageList(Me.components)
        Me.Btn_Transfer = New System.Windows.Forms.Button()
        Me.SuspendLayout
        '
        'LstV_Flags
        '
        Me.LstV_Flags.BackColor = System.Drawing.Color.Ivory
        Me.LstV_Flags.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Flag, Me.Code, Me.Country})
        Me.LstV_Flags.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LstV_Flags.FullRowSelect = true
        Me.LstV_Flags.GridLines = true
        Me.LstV_Flags.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.LstV_Flags.HideSelection = false
        Me.LstV_Flags.Location = New System.Drawing.Point(-1, -1)
        Me.LstV_Flags.MultiSelect = false
        Me.LstV_Flags.Name = "LstV_Flags"
        Me.LstV_Flags.Size = New System.Drawing.Size(247, 436)
        Me.LstV_Flags.SmallImageList = Me.ImageList_NatFlags
        Me.LstV_Flags.TabIndex = 0
        Me.LstV_Flags.UseCompatibleStateImageBehavior = false
        Me.LstV_Flags.View = System.Windows.Forms.View.Details
        '
        'Flag
        '
        Me.Flag.Text = ""
        Me.Flag.Width = 24
        '
        'Code
        '
        Me.Code.Text = "Code"
        Me.Code.Width = 38
        '
        'Country
        '
        Me.Country.Text = "Team or Country name"
        Me.Country.Width = 163
        '
        'ImageList_NatFlags
        '
        Me.ImageList_NatFlags.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList_NatFlags.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList_NatFlags.TransparentColor = System.Drawing.Color.Transparent
        '
        'Btn_Transfer
        '
        Me.Btn_Transfer.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_Transfer.Image = CType(resources.GetObject("Btn_Transfer.Image"),System.Drawing.Image)
        Me.Btn_Transfer.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Btn_Transfer.Location = New System.Drawing.Point(4, 440)
        Me.Btn_Transfer.Name = "Btn_Transfer"
        Me.Btn_Transfer.Size = New System.Drawing.Size(159, 23)
        Me.Btn_Transfer.TabIndex = 2
        Me.Btn_Transfer.Text = "Add this country to your list"
        Me.Btn_Transfer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Btn_Transfer.UseVisualStyleBackColor = true
        '
        'Frm_FlagImports
        '
        Me.AcceptButton = Me.Btn_Transfer
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240,Byte),Integer), CType(CType(240,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.ClientSize = New System.Drawing.Size(246, 469)
        Me.Controls.Add(Me.Btn_Transfer)
        Me.Controls.Add(Me.LstV_Flags)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
        Me.KeyPreview = true
        Me.MaximizeBox = false
        Me.MinimizeBox = false
        Me.Name = "Frm_FlagImports"
        Me.ShowIcon = false
        Me.Text = "  Assign Team flag to line (set by code)"
        Me.ResumeLayout(false)

End Sub
    Friend WithEvents LstV_Flags As System.Windows.Forms.ListView
    Friend WithEvents Flag As System.Windows.Forms.ColumnHeader
    Friend WithEvents Code As System.Windows.Forms.ColumnHeader
    Friend WithEvents Country As System.Windows.Forms.ColumnHeader
    Friend WithEvents ImageList_NatFlags As System.Windows.Forms.ImageList
    Friend WithEvents Btn_Transfer As System.Windows.Forms.Button
End Class
