<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_RemoteFilesGenerator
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
        Me.HdrStrip_1 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LstV_Seqs = New System.Windows.Forms.ListView()
        Me.Col_Seq = New System.Windows.Forms.ColumnHeader()
        Me.Col_Title = New System.Windows.Forms.ColumnHeader()
        Me.Col_Pilots = New System.Windows.Forms.ColumnHeader()
        Me.Lab_Sent = New System.Windows.Forms.Label()
        Me.Pbx_Help = New System.Windows.Forms.PictureBox()
        Me.Btn_Send = New System.Windows.Forms.Button()
        Me.Btn_Close = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'HdrStrip_1
        '
        Me.HdrStrip_1.Location = New System.Drawing.Point(0, 0)
        Me.HdrStrip_1.Size = New System.Drawing.Size(460, 18)
        Me.HdrStrip_1.Name = "HdrStrip_1"
        Me.HdrStrip_1.Text = "Send packages to the remote tablets"
        Me.Controls.Add(Me.HdrStrip_1)
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Check the sequences to send: each goes with its pilots in flying order and its judges."
        Me.Label1.AutoSize = True
        Me.Controls.Add(Me.Label1)
        '
        'LstV_Seqs
        '
        Me.LstV_Seqs.Location = New System.Drawing.Point(12, 46)
        Me.LstV_Seqs.Size = New System.Drawing.Size(436, 200)
        Me.LstV_Seqs.Name = "LstV_Seqs"
        Me.LstV_Seqs.View = System.Windows.Forms.View.Details
        Me.LstV_Seqs.CheckBoxes = True
        Me.LstV_Seqs.FullRowSelect = True
        Me.Controls.Add(Me.LstV_Seqs)
        '
        'Col_Seq
        '
        Me.Col_Seq.Width = 50
        Me.Col_Seq.Text = "Seq"
        Me.LstV_Seqs.Columns.Add(Me.Col_Seq)
        '
        'Col_Title
        '
        Me.Col_Title.Width = 290
        Me.Col_Title.Text = "Title"
        Me.LstV_Seqs.Columns.Add(Me.Col_Title)
        '
        'Col_Pilots
        '
        Me.Col_Pilots.Width = 80
        Me.Col_Pilots.Text = "Pilots"
        Me.LstV_Seqs.Columns.Add(Me.Col_Pilots)
        '
        'Lab_Sent
        '
        Me.Lab_Sent.Location = New System.Drawing.Point(12, 256)
        Me.Lab_Sent.Name = "Lab_Sent"
        Me.Lab_Sent.AutoSize = True
        Me.Controls.Add(Me.Lab_Sent)
        '
        'Pbx_Help
        '
        Me.Pbx_Help.Location = New System.Drawing.Point(12, 280)
        Me.Pbx_Help.Size = New System.Drawing.Size(16, 16)
        Me.Pbx_Help.Name = "Pbx_Help"
        Me.Controls.Add(Me.Pbx_Help)
        '
        'Btn_Send
        '
        Me.Btn_Send.Location = New System.Drawing.Point(228, 276)
        Me.Btn_Send.Size = New System.Drawing.Size(130, 28)
        Me.Btn_Send.Name = "Btn_Send"
        Me.Btn_Send.Text = "Send the packages"
        Me.Controls.Add(Me.Btn_Send)
        '
        'Btn_Close
        '
        Me.Btn_Close.Location = New System.Drawing.Point(364, 276)
        Me.Btn_Close.Size = New System.Drawing.Size(84, 28)
        Me.Btn_Close.Name = "Btn_Close"
        Me.Btn_Close.Text = "Close"
        Me.Btn_Close.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Controls.Add(Me.Btn_Close)
        '
        'Frm_RemoteFilesGenerator
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Honeydew
        Me.CancelButton = Me.Btn_Close
        Me.ClientSize = New System.Drawing.Size(460, 316)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Remote tablets: send packages"
        Me.Name = "Frm_RemoteFilesGenerator"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents HdrStrip_1 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LstV_Seqs As System.Windows.Forms.ListView
    Friend WithEvents Col_Seq As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_Title As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_Pilots As System.Windows.Forms.ColumnHeader
    Friend WithEvents Lab_Sent As System.Windows.Forms.Label
    Friend WithEvents Pbx_Help As System.Windows.Forms.PictureBox
    Friend WithEvents Btn_Send As System.Windows.Forms.Button
    Friend WithEvents Btn_Close As System.Windows.Forms.Button
End Class
