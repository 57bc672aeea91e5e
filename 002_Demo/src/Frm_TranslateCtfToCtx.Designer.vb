<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_TranslateCtfToCtx
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_TranslateCtfToCtx))
        Me.Btn_SaveClose = New System.Windows.Forms.Button()
        Me.Lab_AllDone = New System.Windows.Forms.Label()
        Me.Lbx = New System.Windows.Forms.ListBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Btn_Browse = New System.Windows.Forms.Button()
        Me.Btn_Target = New System.Windows.Forms.Button()
        Me.Btn_Translate = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Lab_FileToTranslate = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Tbx_SaveFolder = New System.Windows.Forms.TextBox()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.Lab_Closing = New System.Windows.Forms.Label()
        Me.Lab_CopiedToClipboard = New System.Windows.Forms.Label()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Menu_Copy = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Btn_SaveClose
        '
        Me.Btn_SaveClose.Location = New System.Drawing.Point(538, 673)
        Me.Btn_SaveClose.Name = "Btn_SaveClose"
        Me.Btn_SaveClose.Size = New System.Drawing.Size(173, 23)
        Me.Btn_SaveClose.TabIndex = 14
        Me.Btn_SaveClose.Text = "Save the new .ctx file and Close"
        Me.Btn_SaveClose.UseVisualStyleBackColor = True
        '
        'Lab_AllDone
        '
        Me.Lab_AllDone.AutoSize = True
        Me.Lab_AllDone.ForeColor = System.Drawing.Color.DarkRed
        Me.Lab_AllDone.Location = New System.Drawing.Point(11, 81)
        Me.Lab_AllDone.Name = "Lab_AllDone"
        Me.Lab_AllDone.Size = New System.Drawing.Size(215, 13)
        Me.Lab_AllDone.TabIndex = 13
        Me.Lab_AllDone.Text = "File translation to .ctf format is now complete"
        '
        'Lbx
        '
        Me.Lbx.BackColor = System.Drawing.Color.Ivory
        Me.Lbx.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Lbx.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbx.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lbx.FormattingEnabled = True
        Me.Lbx.HorizontalScrollbar = True
        Me.Lbx.Location = New System.Drawing.Point(8, 154)
        Me.Lbx.Name = "Lbx"
        Me.Lbx.Size = New System.Drawing.Size(703, 511)
        Me.Lbx.TabIndex = 12
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(11, 34)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(147, 13)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "DRARATIA.ctf file to be translated:"
        '
        'Btn_Browse
        '
        Me.Btn_Browse.Location = New System.Drawing.Point(13, 7)
        Me.Btn_Browse.Name = "Btn_Browse"
        Me.Btn_Browse.Size = New System.Drawing.Size(56, 23)
        Me.Btn_Browse.TabIndex = 15
        Me.Btn_Browse.Text = "Browse"
        Me.Btn_Browse.UseVisualStyleBackColor = True
        '
        'Btn_Target
        '
        Me.Btn_Target.Location = New System.Drawing.Point(590, 119)
        Me.Btn_Target.Name = "Btn_Target"
        Me.Btn_Target.Size = New System.Drawing.Size(121, 23)
        Me.Btn_Target.TabIndex = 19
        Me.Btn_Target.Text = "Browse to reset target"
        Me.Btn_Target.UseVisualStyleBackColor = True
        '
        'Btn_Translate
        '
        Me.Btn_Translate.Location = New System.Drawing.Point(590, 52)
        Me.Btn_Translate.Name = "Btn_Translate"
        Me.Btn_Translate.Size = New System.Drawing.Size(121, 23)
        Me.Btn_Translate.TabIndex = 18
        Me.Btn_Translate.Text = "Make the translation"
        Me.Btn_Translate.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 100)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(143, 13)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "Store the DRARATIA.ctx file here:"
        '
        'Lab_FileToTranslate
        '
        Me.Lab_FileToTranslate.BackColor = System.Drawing.Color.Ivory
        Me.Lab_FileToTranslate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lab_FileToTranslate.Location = New System.Drawing.Point(14, 53)
        Me.Lab_FileToTranslate.Name = "Lab_FileToTranslate"
        Me.Lab_FileToTranslate.Size = New System.Drawing.Size(569, 21)
        Me.Lab_FileToTranslate.TabIndex = 16
        Me.Lab_FileToTranslate.Text = "Set in code"
        Me.Lab_FileToTranslate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(74, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(170, 13)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "Specify the .ctf file to be translated"
        '
        'Tbx_SaveFolder
        '
        Me.Tbx_SaveFolder.BackColor = System.Drawing.Color.Ivory
        Me.Tbx_SaveFolder.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Tbx_SaveFolder.Location = New System.Drawing.Point(15, 119)
        Me.Tbx_SaveFolder.Name = "Tbx_SaveFolder"
        Me.Tbx_SaveFolder.Size = New System.Drawing.Size(569, 20)
        Me.Tbx_SaveFolder.TabIndex = 20
        '
        'Lab_Closing
        '
        Me.Lab_Closing.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Lab_Closing.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lab_Closing.Location = New System.Drawing.Point(228, 234)
        Me.Lab_Closing.Name = "Lab_Closing"
        Me.Lab_Closing.Size = New System.Drawing.Size(211, 39)
        Me.Lab_Closing.TabIndex = 21
        Me.Lab_Closing.Text = "New style DRARATIA .ctx file created and" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "saved. This window will now" & _
            " close"
        Me.Lab_Closing.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lab_CopiedToClipboard
        '
        Me.Lab_CopiedToClipboard.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Lab_CopiedToClipboard.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_CopiedToClipboard.Location = New System.Drawing.Point(257, 674)
        Me.Lab_CopiedToClipboard.Name = "Lab_CopiedToClipboard"
        Me.Lab_CopiedToClipboard.Size = New System.Drawing.Size(141, 21)
        Me.Lab_CopiedToClipboard.TabIndex = 24
        Me.Lab_CopiedToClipboard.Text = "Line(s) copied to clipboard"
        Me.Lab_CopiedToClipboard.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_Copy})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(245, 26)
        '
        'Menu_Copy
        '
        Me.Menu_Copy.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Menu_Copy.Name = "Menu_Copy"
        Me.Menu_Copy.Size = New System.Drawing.Size(244, 22)
        Me.Menu_Copy.Text = "Copy selected lines to Clipboard"
        '
        'Frm_TranslateCtfToCtx
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(719, 702)
        Me.Controls.Add(Me.Lab_CopiedToClipboard)
        Me.Controls.Add(Me.Lab_Closing)
        Me.Controls.Add(Me.Tbx_SaveFolder)
        Me.Controls.Add(Me.Btn_Target)
        Me.Controls.Add(Me.Btn_Translate)
        Me.Controls.Add(Me.Lab_FileToTranslate)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Btn_Browse)
        Me.Controls.Add(Me.Btn_SaveClose)
        Me.Controls.Add(Me.Lab_AllDone)
        Me.Controls.Add(Me.Lbx)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Frm_TranslateCtfToCtx"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "     DRARATIA v4 .ctf to v5 .ctx contest file translator"
        Me.TopMost = True
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Btn_SaveClose As System.Windows.Forms.Button
    Friend WithEvents Lab_AllDone As System.Windows.Forms.Label
    Friend WithEvents Lbx As System.Windows.Forms.ListBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Btn_Browse As System.Windows.Forms.Button
    Friend WithEvents Btn_Target As System.Windows.Forms.Button
    Friend WithEvents Btn_Translate As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Lab_FileToTranslate As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Tbx_SaveFolder As System.Windows.Forms.TextBox
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents Lab_Closing As System.Windows.Forms.Label
    Friend WithEvents Lab_CopiedToClipboard As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Menu_Copy As System.Windows.Forms.ToolStripMenuItem
End Class
