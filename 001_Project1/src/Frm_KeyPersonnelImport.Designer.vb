<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_KeyPersonnelImport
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_KeyPersonnelImport))
        Me.Btn_Import = New System.Windows.Forms.Button()
        Me.Btn_CheckAll = New System.Windows.Forms.Button()
        Me.Btn_ClearAll = New System.Windows.Forms.Button()
        Me.HdrStrip_1 = New System.Windows.Forms.Label()
        Me.Pan_KeyPeeps = New System.Windows.Forms.Panel()
        Me.SuspendLayout()
        '
        'Btn_Import
        '
        Me.Btn_Import.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_Import.Image = CType(resources.GetObject("Btn_Import.Image"), System.Drawing.Image)
        Me.Btn_Import.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_Import.Location = New System.Drawing.Point(244, 90)
        Me.Btn_Import.Name = "Btn_Import"
        Me.Btn_Import.Size = New System.Drawing.Size(134, 25)
        Me.Btn_Import.TabIndex = 142
        Me.Btn_Import.Text = "Import checked items"
        Me.Btn_Import.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Btn_Import.UseVisualStyleBackColor = True
        '
        'Btn_CheckAll
        '
        Me.Btn_CheckAll.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_CheckAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_CheckAll.ForeColor = System.Drawing.Color.DarkRed
        Me.Btn_CheckAll.Image = CType(resources.GetObject("Btn_CheckAll.Image"), System.Drawing.Image)
        Me.Btn_CheckAll.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_CheckAll.Location = New System.Drawing.Point(7, 90)
        Me.Btn_CheckAll.Name = "Btn_CheckAll"
        Me.Btn_CheckAll.Size = New System.Drawing.Size(75, 25)
        Me.Btn_CheckAll.TabIndex = 140
        Me.Btn_CheckAll.Text = "Check all"
        Me.Btn_CheckAll.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Btn_CheckAll.UseVisualStyleBackColor = True
        '
        'Btn_ClearAll
        '
        Me.Btn_ClearAll.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_ClearAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_ClearAll.ForeColor = System.Drawing.Color.DarkRed
        Me.Btn_ClearAll.Image = CType(resources.GetObject("Btn_ClearAll.Image"), System.Drawing.Image)
        Me.Btn_ClearAll.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_ClearAll.Location = New System.Drawing.Point(82, 90)
        Me.Btn_ClearAll.Name = "Btn_ClearAll"
        Me.Btn_ClearAll.Size = New System.Drawing.Size(65, 25)
        Me.Btn_ClearAll.TabIndex = 141
        Me.Btn_ClearAll.Text = "Clear all"
        Me.Btn_ClearAll.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Btn_ClearAll.UseVisualStyleBackColor = True
        '
        'HdrStrip_1
        '
        Me.HdrStrip_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HdrStrip_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HdrStrip_1.ForeColor = System.Drawing.Color.White
        Me.HdrStrip_1.Location = New System.Drawing.Point(7, 9)
        Me.HdrStrip_1.Name = "HdrStrip_1"
        Me.HdrStrip_1.Size = New System.Drawing.Size(369, 23)
        Me.HdrStrip_1.TabIndex = 549
        Me.HdrStrip_1.Text = "   Source file: "
        Me.HdrStrip_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Pan_KeyPeeps
        '
        Me.Pan_KeyPeeps.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Pan_KeyPeeps.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pan_KeyPeeps.Location = New System.Drawing.Point(7, 32)
        Me.Pan_KeyPeeps.Name = "Pan_KeyPeeps"
        Me.Pan_KeyPeeps.Size = New System.Drawing.Size(369, 52)
        Me.Pan_KeyPeeps.TabIndex = 550
        '
        'Frm_KeyPersonnelImport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(384, 120)
        Me.Controls.Add(Me.HdrStrip_1)
        Me.Controls.Add(Me.Pan_KeyPeeps)
        Me.Controls.Add(Me.Btn_Import)
        Me.Controls.Add(Me.Btn_CheckAll)
        Me.Controls.Add(Me.Btn_ClearAll)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_KeyPersonnelImport"
        Me.Text = "  Import some Key Officials"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Btn_Import As System.Windows.Forms.Button
    Friend WithEvents Btn_CheckAll As System.Windows.Forms.Button
    Friend WithEvents Btn_ClearAll As System.Windows.Forms.Button
    Friend WithEvents HdrStrip_1 As System.Windows.Forms.Label
    Friend WithEvents Pan_KeyPeeps As System.Windows.Forms.Panel
End Class
