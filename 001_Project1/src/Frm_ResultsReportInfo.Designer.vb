<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_ResultsReportInfo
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
        Me.Lab_Report = New System.Windows.Forms.Label()
        Me.LstV_Seqs = New System.Windows.Forms.ListView()
        Me.Lab_Web = New System.Windows.Forms.Label()
        Me.Btn_Designer = New System.Windows.Forms.Button()
        Me.Btn_Close = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Lab_Report
        '
        Me.Lab_Report.AutoSize = True
        Me.Lab_Report.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Lab_Report.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_Report.Location = New System.Drawing.Point(12, 9)
        Me.Lab_Report.Name = "Lab_Report"
        Me.Lab_Report.Text = "Report"
        '
        'LstV_Seqs
        '
        Me.LstV_Seqs.Columns.Add("Seq", 50)
        Me.LstV_Seqs.Columns.Add("Title", 190)
        Me.LstV_Seqs.Columns.Add("Level", 60)
        Me.LstV_Seqs.Columns.Add("Status", 65)
        Me.LstV_Seqs.Columns.Add("Pilots", 45)
        Me.LstV_Seqs.FullRowSelect = True
        Me.LstV_Seqs.Location = New System.Drawing.Point(12, 32)
        Me.LstV_Seqs.Name = "LstV_Seqs"
        Me.LstV_Seqs.Size = New System.Drawing.Size(430, 160)
        Me.LstV_Seqs.View = System.Windows.Forms.View.Details
        '
        'Lab_Web
        '
        Me.Lab_Web.AutoSize = True
        Me.Lab_Web.Location = New System.Drawing.Point(12, 200)
        Me.Lab_Web.Name = "Lab_Web"
        '
        'Btn_Designer
        '
        Me.Btn_Designer.Location = New System.Drawing.Point(12, 224)
        Me.Btn_Designer.Name = "Btn_Designer"
        Me.Btn_Designer.Size = New System.Drawing.Size(130, 23)
        Me.Btn_Designer.Text = "Reports designer ..."
        '
        'Btn_Close
        '
        Me.Btn_Close.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Btn_Close.Location = New System.Drawing.Point(367, 224)
        Me.Btn_Close.Name = "Btn_Close"
        Me.Btn_Close.Size = New System.Drawing.Size(75, 23)
        Me.Btn_Close.Text = "Close"
        '
        'Frm_ResultsReportInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Honeydew
        Me.CancelButton = Me.Btn_Close
        Me.ClientSize = New System.Drawing.Size(454, 259)
        Me.Controls.Add(Me.Lab_Report)
        Me.Controls.Add(Me.LstV_Seqs)
        Me.Controls.Add(Me.Lab_Web)
        Me.Controls.Add(Me.Btn_Designer)
        Me.Controls.Add(Me.Btn_Close)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "Frm_ResultsReportInfo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Report information"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Lab_Report As System.Windows.Forms.Label
    Friend WithEvents LstV_Seqs As System.Windows.Forms.ListView
    Friend WithEvents Lab_Web As System.Windows.Forms.Label
    Friend WithEvents Btn_Designer As System.Windows.Forms.Button
    Friend WithEvents Btn_Close As System.Windows.Forms.Button
End Class
