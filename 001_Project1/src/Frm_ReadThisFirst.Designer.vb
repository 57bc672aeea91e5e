<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_ReadThisFirst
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
        Me.Txt_Info = New System.Windows.Forms.TextBox()
        Me.Btn_Close = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Txt_Info
        '
        Me.Txt_Info.Location = New System.Drawing.Point(12, 12)
        Me.Txt_Info.Multiline = True
        Me.Txt_Info.Name = "Txt_Info"
        Me.Txt_Info.ReadOnly = True
        Me.Txt_Info.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Txt_Info.Size = New System.Drawing.Size(460, 260)
        '
        'Btn_Close
        '
        Me.Btn_Close.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Btn_Close.Location = New System.Drawing.Point(397, 280)
        Me.Btn_Close.Name = "Btn_Close"
        Me.Btn_Close.Size = New System.Drawing.Size(75, 23)
        Me.Btn_Close.Text = "Close"
        '
        'Frm_ReadThisFirst
        '
        Me.CancelButton = Me.Btn_Close
        Me.ClientSize = New System.Drawing.Size(484, 313)
        Me.Controls.Add(Me.Txt_Info)
        Me.Controls.Add(Me.Btn_Close)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "Frm_ReadThisFirst"
        Me.Text = "Read this first"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Txt_Info As System.Windows.Forms.TextBox
    Friend WithEvents Btn_Close As System.Windows.Forms.Button
End Class
