<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_GetNewDraratiaBuild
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
        Me.Lab_NewInstFilename = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Lab_NewInstFilename
        '
        Me.Lab_NewInstFilename.AutoSize = True
        Me.Lab_NewInstFilename.Location = New System.Drawing.Point(24, 20)
        Me.Lab_NewInstFilename.Name = "Lab_NewInstFilename"
        Me.Lab_NewInstFilename.Size = New System.Drawing.Size(39, 13)
        Me.Lab_NewInstFilename.TabIndex = 0
        Me.Lab_NewInstFilename.Text = "Label1"
        '
        'Frm_GetNewDraratiaBuild
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(342, 67)
        Me.Controls.Add(Me.Lab_NewInstFilename)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "Frm_GetNewDraratiaBuild"
        Me.Opacity = 0
        Me.Text = " DRARATIA software has been updated"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Lab_NewInstFilename As System.Windows.Forms.Label
End Class
