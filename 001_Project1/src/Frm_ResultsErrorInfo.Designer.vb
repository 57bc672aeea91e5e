<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_ResultsErrorInfo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_ResultsErrorInfo))
        Me.Lbox_ProbList = New System.Windows.Forms.ListBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Btn_Continue = New System.Windows.Forms.Button()
        Me.Btn_GoNoFurther = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Btn_Notepad = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Lbox_ProbList
        '
        Me.Lbox_ProbList.BackColor = System.Drawing.Color.Ivory
        Me.Lbox_ProbList.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbox_ProbList.Font = New System.Drawing.Font("MS Reference Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbox_ProbList.ForeColor = System.Drawing.Color.DarkRed
        Me.Lbox_ProbList.FormattingEnabled = True
        Me.Lbox_ProbList.ItemHeight = 15
        Me.Lbox_ProbList.Location = New System.Drawing.Point(12, 154)
        Me.Lbox_ProbList.Margin = New System.Windows.Forms.Padding(0)
        Me.Lbox_ProbList.Name = "Lbox_ProbList"
        Me.Lbox_ProbList.Size = New System.Drawing.Size(504, 167)
        Me.Lbox_ProbList.TabIndex = 29
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.SeaShell
        Me.Label5.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label5.Location = New System.Drawing.Point(9, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(362, 29)
        Me.Label5.TabIndex = 32
        Me.Label5.Text = "Some required data is missing or a calculation issue has occured that will affect" &
    " the results. Please review the info below and take action as required."
        '
        'Btn_Continue
        '
        Me.Btn_Continue.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_Continue.ForeColor = System.Drawing.Color.DarkBlue
        Me.Btn_Continue.Location = New System.Drawing.Point(401, 8)
        Me.Btn_Continue.Name = "Btn_Continue"
        Me.Btn_Continue.Size = New System.Drawing.Size(115, 23)
        Me.Btn_Continue.TabIndex = 34
        Me.Btn_Continue.Text = "Continue processing"
        Me.ToolTip1.SetToolTip(Me.Btn_Continue, "Continue and finish the current" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "results process. Pilots with errors" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "may not be included in the Results.")
        Me.Btn_Continue.UseVisualStyleBackColor = True
        '
        'Btn_GoNoFurther
        '
        Me.Btn_GoNoFurther.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_GoNoFurther.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Btn_GoNoFurther.ForeColor = System.Drawing.Color.DarkRed
        Me.Btn_GoNoFurther.Location = New System.Drawing.Point(401, 37)
        Me.Btn_GoNoFurther.Name = "Btn_GoNoFurther"
        Me.Btn_GoNoFurther.Size = New System.Drawing.Size(115, 23)
        Me.Btn_GoNoFurther.TabIndex = 35
        Me.Btn_GoNoFurther.Text = "Abort the process"
        Me.ToolTip1.SetToolTip(Me.Btn_GoNoFurther, "Abort the this process")
        Me.Btn_GoNoFurther.UseVisualStyleBackColor = True
        '
        'Btn_Notepad
        '
        Me.Btn_Notepad.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_Notepad.Location = New System.Drawing.Point(401, 66)
        Me.Btn_Notepad.Name = "Btn_Notepad"
        Me.Btn_Notepad.Size = New System.Drawing.Size(115, 23)
        Me.Btn_Notepad.TabIndex = 36
        Me.Btn_Notepad.Text = "View in Notepad"
        Me.ToolTip1.SetToolTip(Me.Btn_Notepad, "Copy the error text out to Notepad" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "for reference while you hunt for the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "primary cause of the data problem.")
        Me.Btn_Notepad.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.SeaShell
        Me.Label1.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label1.Location = New System.Drawing.Point(9, 41)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(362, 56)
        Me.Label1.TabIndex = 32
        Me.Label1.Text = resources.GetString("Label1.Text")
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.SeaShell
        Me.Label2.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label2.Location = New System.Drawing.Point(9, 101)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(362, 32)
        Me.Label2.TabIndex = 32
        Me.Label2.Text = "You may find that setting the Unmarked Pilots option to Excluded will stop this me" &
    "ssage occuring."
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.SeaShell
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(12, 8)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(383, 138)
        Me.Panel1.TabIndex = 38
        '
        'Frm_ResultsErrorInfo
        '
        Me.AcceptButton = Me.Btn_Continue
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CancelButton = Me.Btn_GoNoFurther
        Me.ClientSize = New System.Drawing.Size(527, 330)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Btn_Notepad)
        Me.Controls.Add(Me.Btn_GoNoFurther)
        Me.Controls.Add(Me.Btn_Continue)
        Me.Controls.Add(Me.Lbox_ProbList)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_ResultsErrorInfo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "    Problem during processing ..."
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Lbox_ProbList As ListBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Btn_Continue As Button
    Friend WithEvents Btn_GoNoFurther As Button
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents Btn_Notepad As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Panel1 As Panel
End Class
