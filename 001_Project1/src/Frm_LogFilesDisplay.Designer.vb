<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_LogFilesDisplay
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
        Me.Lbx_Logs = New System.Windows.Forms.ListBox()
        Me.Btn_Close = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Lbx_Logs
        '
        Me.Lbx_Logs.Font = New System.Drawing.Font("Courier New", 8.25!)
        Me.Lbx_Logs.Location = New System.Drawing.Point(12, 12)
        Me.Lbx_Logs.Name = "Lbx_Logs"
        Me.Lbx_Logs.Size = New System.Drawing.Size(460, 264)
        '
        'Btn_Close
        '
        Me.Btn_Close.Location = New System.Drawing.Point(397, 284)
        Me.Btn_Close.Name = "Btn_Close"
        Me.Btn_Close.Size = New System.Drawing.Size(75, 23)
        Me.Btn_Close.Text = "Close"
        '
        'Frm_LogFilesDisplay
        '
        Me.ClientSize = New System.Drawing.Size(484, 317)
        Me.Controls.Add(Me.Lbx_Logs)
        Me.Controls.Add(Me.Btn_Close)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "Frm_LogFilesDisplay"
        Me.Text = "FairPlay process log files"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Lbx_Logs As System.Windows.Forms.ListBox
    Friend WithEvents Btn_Close As System.Windows.Forms.Button
End Class
