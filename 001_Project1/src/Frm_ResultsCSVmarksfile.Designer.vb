<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_ResultsCSVmarksfile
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
        Me.ComboSeq = New System.Windows.Forms.ComboBox()
        Me.Btn_Create = New System.Windows.Forms.Button()
        Me.Btn_Close = New System.Windows.Forms.Button()
        Me.Lab_File = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'ComboSeq
        '
        Me.ComboSeq.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboSeq.Location = New System.Drawing.Point(12, 12)
        Me.ComboSeq.Name = "ComboSeq"
        Me.ComboSeq.Size = New System.Drawing.Size(300, 21)
        '
        'Btn_Create
        '
        Me.Btn_Create.Location = New System.Drawing.Point(12, 44)
        Me.Btn_Create.Name = "Btn_Create"
        Me.Btn_Create.Size = New System.Drawing.Size(130, 23)
        Me.Btn_Create.Text = "Create FPS grades file"
        '
        'Btn_Close
        '
        Me.Btn_Close.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Btn_Close.Location = New System.Drawing.Point(237, 44)
        Me.Btn_Close.Name = "Btn_Close"
        Me.Btn_Close.Size = New System.Drawing.Size(75, 23)
        Me.Btn_Close.Text = "Close"
        '
        'Lab_File
        '
        Me.Lab_File.AutoSize = True
        Me.Lab_File.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_File.Location = New System.Drawing.Point(12, 76)
        Me.Lab_File.Name = "Lab_File"
        '
        'Frm_ResultsCSVmarksfile
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Honeydew
        Me.CancelButton = Me.Btn_Close
        Me.ClientSize = New System.Drawing.Size(324, 100)
        Me.Controls.Add(Me.ComboSeq)
        Me.Controls.Add(Me.Btn_Create)
        Me.Controls.Add(Me.Btn_Close)
        Me.Controls.Add(Me.Lab_File)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "Frm_ResultsCSVmarksfile"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "FPS grades file"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ComboSeq As System.Windows.Forms.ComboBox
    Friend WithEvents Btn_Create As System.Windows.Forms.Button
    Friend WithEvents Btn_Close As System.Windows.Forms.Button
    Friend WithEvents Lab_File As System.Windows.Forms.Label
End Class
