<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_SequenceImageGrab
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_SequenceImageGrab))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Btn_Grab = New System.Windows.Forms.Button()
        Me.Pan_Exit = New System.Windows.Forms.Panel()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Pan_Header = New System.Windows.Forms.Panel()
        Me.Pan_DragArea = New System.Windows.Forms.Panel()
        Me.Pan_Rgt = New System.Windows.Forms.Panel()
        Me.Pan_RgtIn = New System.Windows.Forms.Panel()
        Me.Pan_Lft = New System.Windows.Forms.Panel()
        Me.Pan_LftIn = New System.Windows.Forms.Panel()
        Me.Pan_Bot = New System.Windows.Forms.Panel()
        Me.Pan_BotIn = New System.Windows.Forms.Panel()
        Me.Pan_Top = New System.Windows.Forms.Panel()
        Me.Pan_TopIn = New System.Windows.Forms.Panel()
        Me.Pan_Header.SuspendLayout()
        Me.Pan_Rgt.SuspendLayout()
        Me.Pan_Lft.SuspendLayout()
        Me.Pan_Bot.SuspendLayout()
        Me.Pan_Top.SuspendLayout()
        Me.SuspendLayout()
        '
        'Btn_Grab
        '
        Me.Btn_Grab.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_Grab.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Grab.ForeColor = System.Drawing.Color.Blue
        Me.Btn_Grab.Image = CType(resources.GetObject("Btn_Grab.Image"), System.Drawing.Image)
        Me.Btn_Grab.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_Grab.Location = New System.Drawing.Point(0, 0)
        Me.Btn_Grab.Name = "Btn_Grab"
        Me.Btn_Grab.Size = New System.Drawing.Size(110, 24)
        Me.Btn_Grab.TabIndex = 0
        Me.Btn_Grab.Text = "Grab the Image"
        Me.Btn_Grab.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Btn_Grab, "Click to capture the area" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "enclosed by the dotted line")
        Me.Btn_Grab.UseVisualStyleBackColor = True
        '
        'Pan_Exit
        '
        Me.Pan_Exit.BackgroundImage = CType(resources.GetObject("Pan_Exit.BackgroundImage"), System.Drawing.Image)
        Me.Pan_Exit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Pan_Exit.Location = New System.Drawing.Point(300, 3)
        Me.Pan_Exit.Name = "Pan_Exit"
        Me.Pan_Exit.Size = New System.Drawing.Size(19, 17)
        Me.Pan_Exit.TabIndex = 2
        '
        'Timer1
        '
        '
        'Pan_Header
        '
        Me.Pan_Header.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Pan_Header.Controls.Add(Me.Pan_DragArea)
        Me.Pan_Header.Controls.Add(Me.Pan_Exit)
        Me.Pan_Header.Controls.Add(Me.Btn_Grab)
        Me.Pan_Header.Location = New System.Drawing.Point(1, 1)
        Me.Pan_Header.Name = "Pan_Header"
        Me.Pan_Header.Size = New System.Drawing.Size(323, 24)
        Me.Pan_Header.TabIndex = 3
        '
        'Pan_DragArea
        '
        Me.Pan_DragArea.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Pan_DragArea.BackgroundImage = CType(resources.GetObject("Pan_DragArea.BackgroundImage"), System.Drawing.Image)
        Me.Pan_DragArea.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Pan_DragArea.Location = New System.Drawing.Point(110, 2)
        Me.Pan_DragArea.Name = "Pan_DragArea"
        Me.Pan_DragArea.Size = New System.Drawing.Size(190, 21)
        Me.Pan_DragArea.TabIndex = 5
        '
        'Pan_Rgt
        '
        Me.Pan_Rgt.BackColor = System.Drawing.Color.Blue
        Me.Pan_Rgt.Controls.Add(Me.Pan_RgtIn)
        Me.Pan_Rgt.Location = New System.Drawing.Point(167, 94)
        Me.Pan_Rgt.Name = "Pan_Rgt"
        Me.Pan_Rgt.Size = New System.Drawing.Size(11, 11)
        Me.Pan_Rgt.TabIndex = 4
        '
        'Pan_RgtIn
        '
        Me.Pan_RgtIn.BackColor = System.Drawing.Color.White
        Me.Pan_RgtIn.Location = New System.Drawing.Point(2, 2)
        Me.Pan_RgtIn.Name = "Pan_RgtIn"
        Me.Pan_RgtIn.Size = New System.Drawing.Size(7, 7)
        Me.Pan_RgtIn.TabIndex = 5
        '
        'Pan_Lft
        '
        Me.Pan_Lft.BackColor = System.Drawing.Color.Blue
        Me.Pan_Lft.Controls.Add(Me.Pan_LftIn)
        Me.Pan_Lft.Location = New System.Drawing.Point(105, 94)
        Me.Pan_Lft.Name = "Pan_Lft"
        Me.Pan_Lft.Size = New System.Drawing.Size(11, 11)
        Me.Pan_Lft.TabIndex = 4
        '
        'Pan_LftIn
        '
        Me.Pan_LftIn.BackColor = System.Drawing.Color.White
        Me.Pan_LftIn.Location = New System.Drawing.Point(2, 2)
        Me.Pan_LftIn.Name = "Pan_LftIn"
        Me.Pan_LftIn.Size = New System.Drawing.Size(7, 7)
        Me.Pan_LftIn.TabIndex = 5
        '
        'Pan_Bot
        '
        Me.Pan_Bot.BackColor = System.Drawing.Color.Blue
        Me.Pan_Bot.Controls.Add(Me.Pan_BotIn)
        Me.Pan_Bot.Location = New System.Drawing.Point(139, 122)
        Me.Pan_Bot.Name = "Pan_Bot"
        Me.Pan_Bot.Size = New System.Drawing.Size(11, 11)
        Me.Pan_Bot.TabIndex = 4
        '
        'Pan_BotIn
        '
        Me.Pan_BotIn.BackColor = System.Drawing.Color.White
        Me.Pan_BotIn.Location = New System.Drawing.Point(2, 2)
        Me.Pan_BotIn.Name = "Pan_BotIn"
        Me.Pan_BotIn.Size = New System.Drawing.Size(7, 7)
        Me.Pan_BotIn.TabIndex = 5
        '
        'Pan_Top
        '
        Me.Pan_Top.BackColor = System.Drawing.Color.Blue
        Me.Pan_Top.Controls.Add(Me.Pan_TopIn)
        Me.Pan_Top.Location = New System.Drawing.Point(139, 68)
        Me.Pan_Top.Name = "Pan_Top"
        Me.Pan_Top.Size = New System.Drawing.Size(11, 11)
        Me.Pan_Top.TabIndex = 4
        '
        'Pan_TopIn
        '
        Me.Pan_TopIn.BackColor = System.Drawing.Color.White
        Me.Pan_TopIn.Location = New System.Drawing.Point(2, 2)
        Me.Pan_TopIn.Name = "Pan_TopIn"
        Me.Pan_TopIn.Size = New System.Drawing.Size(7, 7)
        Me.Pan_TopIn.TabIndex = 5
        '
        'Frm_SequenceImageGrab
        '
        Me.AcceptButton = Me.Btn_Grab
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(339, 183)
        Me.Controls.Add(Me.Pan_Bot)
        Me.Controls.Add(Me.Pan_Lft)
        Me.Controls.Add(Me.Pan_Top)
        Me.Controls.Add(Me.Pan_Rgt)
        Me.Controls.Add(Me.Pan_Header)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_SequenceImageGrab"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "  DRARATIA Screen Grabber - adjust the frame and click the Camera!"
        Me.TopMost = True
        Me.TransparencyKey = System.Drawing.Color.Silver
        Me.Pan_Header.ResumeLayout(False)
        Me.Pan_Rgt.ResumeLayout(False)
        Me.Pan_Lft.ResumeLayout(False)
        Me.Pan_Bot.ResumeLayout(False)
        Me.Pan_Top.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Btn_Grab As System.Windows.Forms.Button
    Friend WithEvents Pan_Exit As System.Windows.Forms.Panel
    Friend WithEvents Pan_Header As System.Windows.Forms.Panel
    Friend WithEvents Pan_Rgt As System.Windows.Forms.Panel
    Friend WithEvents Pan_Lft As System.Windows.Forms.Panel
    Friend WithEvents Pan_Bot As System.Windows.Forms.Panel
    Friend WithEvents Pan_Top As System.Windows.Forms.Panel
    Friend WithEvents Pan_DragArea As System.Windows.Forms.Panel
    Friend WithEvents Pan_RgtIn As System.Windows.Forms.Panel
    Friend WithEvents Pan_LftIn As System.Windows.Forms.Panel
    Friend WithEvents Pan_BotIn As System.Windows.Forms.Panel
    Friend WithEvents Pan_TopIn As System.Windows.Forms.Panel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
