<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_CreateIACcontestfile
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
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextEventName = New System.Windows.Forms.TextBox()
        Me.TextDateRange = New System.Windows.Forms.TextBox()
        Me.TextAirfield = New System.Windows.Forms.TextBox()
        Me.Btn_Create = New System.Windows.Forms.Button()
        Me.Btn_Cancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 20)
        Me.Label1.Text = "Contest name"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 45)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 20)
        Me.Label2.Text = "Dates"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(12, 75)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 20)
        Me.Label3.Text = "Airfield"
        '
        'TextEventName
        '
        Me.TextEventName.Location = New System.Drawing.Point(118, 12)
        Me.TextEventName.Name = "TextEventName"
        Me.TextEventName.Size = New System.Drawing.Size(254, 20)
        '
        'TextDateRange
        '
        Me.TextDateRange.Location = New System.Drawing.Point(118, 42)
        Me.TextDateRange.Name = "TextDateRange"
        Me.TextDateRange.Size = New System.Drawing.Size(254, 20)
        '
        'TextAirfield
        '
        Me.TextAirfield.Location = New System.Drawing.Point(118, 72)
        Me.TextAirfield.Name = "TextAirfield"
        Me.TextAirfield.Size = New System.Drawing.Size(254, 20)
        '
        'Btn_Create
        '
        Me.Btn_Create.Location = New System.Drawing.Point(216, 108)
        Me.Btn_Create.Name = "Btn_Create"
        Me.Btn_Create.Size = New System.Drawing.Size(75, 23)
        Me.Btn_Create.Text = "Create"
        '
        'Btn_Cancel
        '
        Me.Btn_Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Btn_Cancel.Location = New System.Drawing.Point(297, 108)
        Me.Btn_Cancel.Name = "Btn_Cancel"
        Me.Btn_Cancel.Size = New System.Drawing.Size(75, 23)
        Me.Btn_Cancel.Text = "Cancel"
        '
        'Frm_CreateIACcontestfile
        '
        Me.AcceptButton = Me.Btn_Create
        Me.CancelButton = Me.Btn_Cancel
        Me.ClientSize = New System.Drawing.Size(384, 143)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1, Me.Label2, Me.Label3,
            Me.TextEventName, Me.TextDateRange, Me.TextAirfield, Me.Btn_Create, Me.Btn_Cancel})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_CreateIACcontestfile"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "IAC contest file generator"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextEventName As System.Windows.Forms.TextBox
    Friend WithEvents TextDateRange As System.Windows.Forms.TextBox
    Friend WithEvents TextAirfield As System.Windows.Forms.TextBox
    Friend WithEvents Btn_Create As System.Windows.Forms.Button
    Friend WithEvents Btn_Cancel As System.Windows.Forms.Button
End Class
