<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class Frm_FlagTeamsImport
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_FlagTeamsImport))
        Me.Btn_Import = New System.Windows.Forms.Button()
        Me.Lab_FileName = New System.Windows.Forms.Label()
        Me.LstV_Flags = New System.Windows.Forms.ListView()
        Me.Flag = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Code = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Country = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ImageList_NatFlags = New System.Windows.Forms.ImageList(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Btn_Import
        '
        Me.Btn_Import.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_Import.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Import.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn_Import.Image = CType(resources.GetObject("Btn_Import.Image"), System.Drawing.Image)
        Me.Btn_Import.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_Import.Location = New System.Drawing.Point(8, 439)
        Me.Btn_Import.Name = "Btn_Import"
        Me.Btn_Import.Size = New System.Drawing.Size(142, 23)
        Me.Btn_Import.TabIndex = 132
        Me.Btn_Import.Text = "Import this list of Teams"
        Me.Btn_Import.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Btn_Import, "Replace the Teams list in" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "your contest with this set")
        Me.Btn_Import.UseVisualStyleBackColor = True
        '
        'Lab_FileName
        '
        Me.Lab_FileName.AutoEllipsis = True
        Me.Lab_FileName.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_FileName.Location = New System.Drawing.Point(11, 21)
        Me.Lab_FileName.Name = "Lab_FileName"
        Me.Lab_FileName.Size = New System.Drawing.Size(238, 13)
        Me.Lab_FileName.TabIndex = 137
        Me.Lab_FileName.Text = "Contest filename ..."
        '
        'LstV_Flags
        '
        Me.LstV_Flags.BackColor = System.Drawing.Color.Ivory
        Me.LstV_Flags.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Flag, Me.Code, Me.Country})
        Me.LstV_Flags.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LstV_Flags.GridLines = True
        Me.LstV_Flags.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.LstV_Flags.Location = New System.Drawing.Point(8, 42)
        Me.LstV_Flags.MultiSelect = False
        Me.LstV_Flags.Name = "LstV_Flags"
        Me.LstV_Flags.Size = New System.Drawing.Size(247, 387)
        Me.LstV_Flags.SmallImageList = Me.ImageList_NatFlags
        Me.LstV_Flags.TabIndex = 138
        Me.LstV_Flags.UseCompatibleStateImageBehavior = False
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
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(11, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(129, 12)
        Me.Label1.TabIndex = 137
        Me.Label1.Text = "Source of alternate Teams list:"
        '
        'Frm_FlagTeamsImport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(264, 469)
        Me.Controls.Add(Me.LstV_Flags)
        Me.Controls.Add(Me.Btn_Import)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Lab_FileName)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_FlagTeamsImport"
        Me.Text = "   Import Teams from a different source"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Btn_Import As System.Windows.Forms.Button
    Friend WithEvents Lab_FileName As System.Windows.Forms.Label
    Friend WithEvents LstV_Flags As System.Windows.Forms.ListView
    Friend WithEvents Flag As System.Windows.Forms.ColumnHeader
    Friend WithEvents Code As System.Windows.Forms.ColumnHeader
    Friend WithEvents Country As System.Windows.Forms.ColumnHeader
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents ImageList_NatFlags As ImageList
    Friend WithEvents Label1 As Label
End Class
