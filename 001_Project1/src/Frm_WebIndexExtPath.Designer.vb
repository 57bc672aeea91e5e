<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_WebIndexExtPath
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Txt_ExtPath = New System.Windows.Forms.TextBox()
        Me.Btn_OK = New System.Windows.Forms.Button()
        Me.Btn_Cancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Link to an internet page (http://... or https://...)"
        Me.Label1.AutoSize = True
        Me.Controls.Add(Me.Label1)
        '
        'Txt_ExtPath
        '
        Me.Txt_ExtPath.Location = New System.Drawing.Point(12, 34)
        Me.Txt_ExtPath.Size = New System.Drawing.Size(420, 20)
        Me.Txt_ExtPath.Name = "Txt_ExtPath"
        Me.Controls.Add(Me.Txt_ExtPath)
        '
        'Btn_OK
        '
        Me.Btn_OK.Location = New System.Drawing.Point(276, 66)
        Me.Btn_OK.Size = New System.Drawing.Size(75, 23)
        Me.Btn_OK.Name = "Btn_OK"
        Me.Btn_OK.Text = "OK"
        Me.Controls.Add(Me.Btn_OK)
        '
        'Btn_Cancel
        '
        Me.Btn_Cancel.Location = New System.Drawing.Point(357, 66)
        Me.Btn_Cancel.Size = New System.Drawing.Size(75, 23)
        Me.Btn_Cancel.Name = "Btn_Cancel"
        Me.Btn_Cancel.Text = "Cancel"
        Me.Btn_Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Controls.Add(Me.Btn_Cancel)
        '
        'Frm_WebIndexExtPath
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Honeydew
        Me.AcceptButton = Me.Btn_OK
        Me.CancelButton = Me.Btn_Cancel
        Me.ClientSize = New System.Drawing.Size(444, 100)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Index Page item: external link"
        Me.Name = "Frm_WebIndexExtPath"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Txt_ExtPath As System.Windows.Forms.TextBox
    Friend WithEvents Btn_OK As System.Windows.Forms.Button
    Friend WithEvents Btn_Cancel As System.Windows.Forms.Button
End Class
