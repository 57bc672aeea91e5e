<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_ACROsplash
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_ACROsplash))
        Me.Lab_SoftVer = New System.Windows.Forms.Label()
        Me.Pbx_GoldCard = New System.Windows.Forms.PictureBox()
        Me.Timer_Startup = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_CloseForm = New System.Windows.Forms.Timer(Me.components)
        CType(Me.Pbx_GoldCard, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Lab_SoftVer
        '
        Me.Lab_SoftVer.BackColor = System.Drawing.Color.White
        Me.Lab_SoftVer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_SoftVer.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_SoftVer.Location = New System.Drawing.Point(77, 212)
        Me.Lab_SoftVer.Name = "Lab_SoftVer"
        Me.Lab_SoftVer.Size = New System.Drawing.Size(288, 20)
        Me.Lab_SoftVer.TabIndex = 37
        Me.Lab_SoftVer.Text = "DRARATIA version 5.x - Build: 03/02/01"
        Me.Lab_SoftVer.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pbx_GoldCard
        '
        Me.Pbx_GoldCard.BackColor = System.Drawing.Color.Transparent
        Me.Pbx_GoldCard.ErrorImage = Nothing
        Me.Pbx_GoldCard.Image = CType(resources.GetObject("Pbx_GoldCard.Image"), System.Drawing.Image)
        Me.Pbx_GoldCard.InitialImage = Nothing
        Me.Pbx_GoldCard.Location = New System.Drawing.Point(0, 0)
        Me.Pbx_GoldCard.Name = "Pbx_GoldCard"
        Me.Pbx_GoldCard.Size = New System.Drawing.Size(400, 268)
        Me.Pbx_GoldCard.TabIndex = 36
        Me.Pbx_GoldCard.TabStop = False
        '
        'Timer_Startup
        '
        '
        'Timer_CloseForm
        '
        '
        'Frm_ACROsplash
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(400, 268)
        Me.ControlBox = False
        Me.Controls.Add(Me.Lab_SoftVer)
        Me.Controls.Add(Me.Pbx_GoldCard)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_ACROsplash"
        Me.Opacity = 0.0R
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TopMost = True
        Me.TransparencyKey = System.Drawing.SystemColors.Control
        CType(Me.Pbx_GoldCard, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Pbx_GoldCard As System.Windows.Forms.PictureBox
    Friend WithEvents Lab_SoftVer As System.Windows.Forms.Label
    Friend WithEvents Timer_Startup As System.Windows.Forms.Timer
    Friend WithEvents Timer_CloseForm As System.Windows.Forms.Timer

End Class
