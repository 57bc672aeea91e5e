<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_WebAutoOutputSetting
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_WebAutoOutputSetting))
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Btn_WebConRes = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Btn_ServerLoginForm = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.SeaShell
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label6.Location = New System.Drawing.Point(11, 5)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(390, 33)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "To run a Results recalculation and commit an Upload to your website, these two fo" &
    "rms must both be correctly set -"
        '
        'Btn_WebConRes
        '
        Me.Btn_WebConRes.BackColor = System.Drawing.Color.GhostWhite
        Me.Btn_WebConRes.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_WebConRes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_WebConRes.ForeColor = System.Drawing.Color.Navy
        Me.Btn_WebConRes.Location = New System.Drawing.Point(216, 78)
        Me.Btn_WebConRes.Name = "Btn_WebConRes"
        Me.Btn_WebConRes.Size = New System.Drawing.Size(169, 26)
        Me.Btn_WebConRes.TabIndex = 5
        Me.Btn_WebConRes.Text = "Open the web Results form"
        Me.Btn_WebConRes.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.Btn_WebConRes, "Open the Web Contest and Team Results Form" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to set it up for AUTO" &
        " Upload to your website")
        Me.Btn_WebConRes.UseVisualStyleBackColor = True
        '
        'Btn_ServerLoginForm
        '
        Me.Btn_ServerLoginForm.BackColor = System.Drawing.Color.GhostWhite
        Me.Btn_ServerLoginForm.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_ServerLoginForm.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_ServerLoginForm.ForeColor = System.Drawing.Color.Navy
        Me.Btn_ServerLoginForm.Location = New System.Drawing.Point(25, 78)
        Me.Btn_ServerLoginForm.Name = "Btn_ServerLoginForm"
        Me.Btn_ServerLoginForm.Size = New System.Drawing.Size(170, 26)
        Me.Btn_ServerLoginForm.TabIndex = 5
        Me.Btn_ServerLoginForm.Text = "Open the Server Login form"
        Me.Btn_ServerLoginForm.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.Btn_ServerLoginForm, "Open the DRARATIA Server Login form and establish" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "all of the details for ftp Upload" &
        " to your website")
        Me.Btn_ServerLoginForm.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.SeaShell
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Btn_ServerLoginForm)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.Btn_WebConRes)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Location = New System.Drawing.Point(9, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(413, 121)
        Me.Panel1.TabIndex = 6
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.SeaShell
        Me.Label10.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label10.Location = New System.Drawing.Point(209, 47)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(192, 26)
        Me.Label10.TabIndex = 1
        Me.Label10.Text = "b) The Web Contest and Team Results" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "     form must have all the details set:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.SeaShell
        Me.Label8.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label8.Location = New System.Drawing.Point(16, 47)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(186, 26)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "a) The Internet server Login form must" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "     have the correct info en" &
    "tered:"
        '
        'Frm_WebAutoOutputSetting
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(432, 143)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_WebAutoOutputSetting"
        Me.Text = "        Results Recalculation and Upload settings"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label6 As Label
    Friend WithEvents Btn_WebConRes As Button
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Btn_ServerLoginForm As Button
    Friend WithEvents Label8 As Label
    Friend WithEvents Label10 As Label
End Class
