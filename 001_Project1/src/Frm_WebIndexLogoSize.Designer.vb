<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_WebIndexLogoSize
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_WebIndexLogoSize))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Pbox_Logo = New System.Windows.Forms.PictureBox()
        Me.Tbar_Zoom = New System.Windows.Forms.TrackBar()
        Me.Lab_Zoom = New System.Windows.Forms.Label()
        Me.Lab_BrowserSize = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Lab_OriginalSize = New System.Windows.Forms.Label()
        Me.Lab_FileName = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Pan_BaseStuff = New System.Windows.Forms.Panel()
        Me.Btn_SaveClose = New System.Windows.Forms.Button()
        CType(Me.Pbox_Logo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbar_Zoom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pan_BaseStuff.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(14, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(288, 26)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Use the slider to set the zoom you require to show your logo image on the Index P" & _
            "age in your browser, in 5% steps"
        '
        'Pbox_Logo
        '
        Me.Pbox_Logo.BackColor = System.Drawing.SystemColors.Control
        Me.Pbox_Logo.BackgroundImage = CType(resources.GetObject("Pbox_Logo.BackgroundImage"), System.Drawing.Image)
        Me.Pbox_Logo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pbox_Logo.Location = New System.Drawing.Point(10, 85)
        Me.Pbox_Logo.Name = "Pbox_Logo"
        Me.Pbox_Logo.Size = New System.Drawing.Size(300, 200)
        Me.Pbox_Logo.TabIndex = 0
        Me.Pbox_Logo.TabStop = False
        '
        'Tbar_Zoom
        '
        Me.Tbar_Zoom.AutoSize = False
        Me.Tbar_Zoom.LargeChange = 1
        Me.Tbar_Zoom.Location = New System.Drawing.Point(10, 42)
        Me.Tbar_Zoom.Maximum = 200
        Me.Tbar_Zoom.Minimum = 5
        Me.Tbar_Zoom.Name = "Tbar_Zoom"
        Me.Tbar_Zoom.Size = New System.Drawing.Size(255, 25)
        Me.Tbar_Zoom.TabIndex = 101
        Me.Tbar_Zoom.TickFrequency = 0
        Me.ToolTip1.SetToolTip(Me.Tbar_Zoom, "Zoom setting for the image")
        Me.Tbar_Zoom.Value = 100
        '
        'Lab_Zoom
        '
        Me.Lab_Zoom.AutoSize = True
        Me.Lab_Zoom.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_Zoom.Location = New System.Drawing.Point(263, 49)
        Me.Lab_Zoom.Name = "Lab_Zoom"
        Me.Lab_Zoom.Size = New System.Drawing.Size(50, 20)
        Me.Lab_Zoom.TabIndex = 2
        Me.Lab_Zoom.Text = "100%"
        Me.Lab_Zoom.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lab_BrowserSize
        '
        Me.Lab_BrowserSize.AutoSize = True
        Me.Lab_BrowserSize.Location = New System.Drawing.Point(4, 36)
        Me.Lab_BrowserSize.Name = "Lab_BrowserSize"
        Me.Lab_BrowserSize.Size = New System.Drawing.Size(178, 13)
        Me.Lab_BrowserSize.TabIndex = 2
        Me.Lab_BrowserSize.Text = "Image size in browser: 123 by 456px"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(168, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(271, 37)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(37, 13)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Zoom:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(168, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(13, 69)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(10, 12)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "5"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(168, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(66, 69)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(15, 12)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "50"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(168, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(123, 69)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(20, 12)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "100"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(168, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(184, 69)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(20, 12)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "150"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(168, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(243, 69)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(20, 12)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "200"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lab_OriginalSize
        '
        Me.Lab_OriginalSize.AutoSize = True
        Me.Lab_OriginalSize.Location = New System.Drawing.Point(4, 20)
        Me.Lab_OriginalSize.Name = "Lab_OriginalSize"
        Me.Lab_OriginalSize.Size = New System.Drawing.Size(164, 13)
        Me.Lab_OriginalSize.TabIndex = 2
        Me.Lab_OriginalSize.Text = "Original image size: 345 by 789px"
        '
        'Lab_FileName
        '
        Me.Lab_FileName.AutoSize = True
        Me.Lab_FileName.Location = New System.Drawing.Point(4, 4)
        Me.Lab_FileName.Name = "Lab_FileName"
        Me.Lab_FileName.Size = New System.Drawing.Size(117, 13)
        Me.Lab_FileName.TabIndex = 2
        Me.Lab_FileName.Text = "Path: c:\somewhere.gif"
        '
        'Pan_BaseStuff
        '
        Me.Pan_BaseStuff.Controls.Add(Me.Btn_SaveClose)
        Me.Pan_BaseStuff.Controls.Add(Me.Lab_FileName)
        Me.Pan_BaseStuff.Controls.Add(Me.Lab_BrowserSize)
        Me.Pan_BaseStuff.Controls.Add(Me.Lab_OriginalSize)
        Me.Pan_BaseStuff.Location = New System.Drawing.Point(11, 287)
        Me.Pan_BaseStuff.Name = "Pan_BaseStuff"
        Me.Pan_BaseStuff.Size = New System.Drawing.Size(304, 83)
        Me.Pan_BaseStuff.TabIndex = 103
        '
        'Btn_SaveClose
        '
        Me.Btn_SaveClose.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn_SaveClose.Image = CType(resources.GetObject("Btn_SaveClose.Image"), System.Drawing.Image)
        Me.Btn_SaveClose.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_SaveClose.Location = New System.Drawing.Point(4, 58)
        Me.Btn_SaveClose.Name = "Btn_SaveClose"
        Me.Btn_SaveClose.Size = New System.Drawing.Size(222, 23)
        Me.Btn_SaveClose.TabIndex = 574
        Me.Btn_SaveClose.Text = "Save the image size and Close the Form"
        Me.Btn_SaveClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Btn_SaveClose.UseVisualStyleBackColor = True
        '
        'Frm_WebIndexLogoSize
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(320, 380)
        Me.Controls.Add(Me.Pan_BaseStuff)
        Me.Controls.Add(Me.Tbar_Zoom)
        Me.Controls.Add(Me.Lab_Zoom)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Pbox_Logo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_WebIndexLogoSize"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "      DRARATIA Web Index Page Logo Re-Sizer"
        CType(Me.Pbox_Logo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbar_Zoom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pan_BaseStuff.ResumeLayout(False)
        Me.Pan_BaseStuff.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Pbox_Logo As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Tbar_Zoom As System.Windows.Forms.TrackBar
    Friend WithEvents Lab_Zoom As System.Windows.Forms.Label
    Friend WithEvents Lab_BrowserSize As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Lab_OriginalSize As System.Windows.Forms.Label
    Friend WithEvents Lab_FileName As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Pan_BaseStuff As System.Windows.Forms.Panel
    Friend WithEvents Btn_SaveClose As System.Windows.Forms.Button
End Class
