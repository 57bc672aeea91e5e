<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_MsgBox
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_MsgBox))
        Me.Pan_Base = New System.Windows.Forms.Panel()
        Me.Cbx_NotAgain = New System.Windows.Forms.CheckBox()
        Me.Pbx_DRARATIA = New System.Windows.Forms.PictureBox()
        Me.Pan_Base.SuspendLayout()
        CType(Me.Pbx_DRARATIA, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Pan_Base
        '
        Me.Pan_Base.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.Pan_Base.Controls.Add(Me.Cbx_NotAgain)
        Me.Pan_Base.Controls.Add(Me.Pbx_DRARATIA)
        Me.Pan_Base.Location = New System.Drawing.Point(-2, 107)
        Me.Pan_Base.Name = "Pan_Base"
        Me.Pan_Base.Size = New System.Drawing.Size(313, 46)
        Me.Pan_Base.TabIndex = 1
        '
        'Cbx_NotAgain
        '
        Me.Cbx_NotAgain.AutoSize = True
        Me.Cbx_NotAgain.Location = New System.Drawing.Point(22, 8)
        Me.Cbx_NotAgain.Name = "Cbx_NotAgain"
        Me.Cbx_NotAgain.Size = New System.Drawing.Size(217, 17)
        Me.Cbx_NotAgain.TabIndex = 2
        Me.Cbx_NotAgain.Text = "OK - message received, turn me Off now"
        Me.Cbx_NotAgain.UseVisualStyleBackColor = True
        '
        'Pbx_DRARATIA
        '
        Me.Pbx_DRARATIA.BackColor = System.Drawing.Color.Transparent
        Me.Pbx_DRARATIA.Image = CType(resources.GetObject("Pbx_DRARATIA.Image"), System.Drawing.Image)
        Me.Pbx_DRARATIA.Location = New System.Drawing.Point(251, 6)
        Me.Pbx_DRARATIA.Name = "Pbx_DRARATIA"
        Me.Pbx_DRARATIA.Size = New System.Drawing.Size(50, 16)
        Me.Pbx_DRARATIA.TabIndex = 0
        Me.Pbx_DRARATIA.TabStop = False
        '
        'Frm_MsgBox
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightYellow
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(307, 140)
        Me.Controls.Add(Me.Pan_Base)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_MsgBox"
        Me.ShowIcon = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "   Error message title"
        Me.TopMost = True
        Me.Pan_Base.ResumeLayout(False)
        Me.Pan_Base.PerformLayout()
        CType(Me.Pbx_DRARATIA, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Pan_Base As Panel
    Friend WithEvents Pbx_DRARATIA As PictureBox
    Friend WithEvents Cbx_NotAgain As CheckBox
End Class
