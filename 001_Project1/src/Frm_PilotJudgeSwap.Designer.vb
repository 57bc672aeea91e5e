<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_PilotJudgeSwap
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_PilotJudgeSwap))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ComboJudge1 = New System.Windows.Forms.ComboBox()
        Me.ComboJudge2 = New System.Windows.Forms.ComboBox()
        Me.Btn_Swap = New System.Windows.Forms.Button()
        Me.Btn_Abort = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(28, 52)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(57, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Judge-A:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(28, 76)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(57, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Judge-B:"
        '
        'ComboJudge1
        '
        Me.ComboJudge1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboJudge1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboJudge1.FormattingEnabled = True
        Me.ComboJudge1.Location = New System.Drawing.Point(95, 48)
        Me.ComboJudge1.Name = "ComboJudge1"
        Me.ComboJudge1.Size = New System.Drawing.Size(174, 21)
        Me.ComboJudge1.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.ComboJudge1, "Select the first Judge from this drop-list of all Judges for this sequence")
        '
        'ComboJudge2
        '
        Me.ComboJudge2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboJudge2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboJudge2.FormattingEnabled = True
        Me.ComboJudge2.Location = New System.Drawing.Point(95, 73)
        Me.ComboJudge2.Name = "ComboJudge2"
        Me.ComboJudge2.Size = New System.Drawing.Size(174, 21)
        Me.ComboJudge2.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.ComboJudge2, "Select the second (different!) Judge from this drop-list of all Judges for this s" &
        "equence")
        '
        'Btn_Swap
        '
        Me.Btn_Swap.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_Swap.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Swap.ForeColor = System.Drawing.Color.DarkBlue
        Me.Btn_Swap.Location = New System.Drawing.Point(95, 104)
        Me.Btn_Swap.Name = "Btn_Swap"
        Me.Btn_Swap.Size = New System.Drawing.Size(174, 42)
        Me.Btn_Swap.TabIndex = 2
        Me.Btn_Swap.Text = "Exchange the marks between" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Judge-A and Judge-B"
        Me.ToolTip1.SetToolTip(Me.Btn_Swap, "Click to swap all of the marks between the two selected Judges")
        Me.Btn_Swap.UseVisualStyleBackColor = True
        '
        'Btn_Abort
        '
        Me.Btn_Abort.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_Abort.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Btn_Abort.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Abort.ForeColor = System.Drawing.Color.DarkRed
        Me.Btn_Abort.Location = New System.Drawing.Point(35, 113)
        Me.Btn_Abort.Name = "Btn_Abort"
        Me.Btn_Abort.Size = New System.Drawing.Size(43, 23)
        Me.Btn_Abort.TabIndex = 2
        Me.Btn_Abort.Text = "Abort"
        Me.ToolTip1.SetToolTip(Me.Btn_Abort, "Abort the swap and return to the open marks entry form")
        Me.Btn_Abort.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(311, 26)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Select the two Judges whose complete sets of marks you want to exchange for this " &
    "Pilot:"
        '
        'Frm_PilotJudgeSwap
        '
        Me.AcceptButton = Me.Btn_Swap
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CancelButton = Me.Btn_Abort
        Me.ClientSize = New System.Drawing.Size(325, 158)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Btn_Abort)
        Me.Controls.Add(Me.Btn_Swap)
        Me.Controls.Add(Me.ComboJudge2)
        Me.Controls.Add(Me.ComboJudge1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_PilotJudgeSwap"
        Me.ShowIcon = False
        Me.Text = "    Exchange Marks between two Judges . . . ."
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ComboJudge1 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboJudge2 As System.Windows.Forms.ComboBox
    Friend WithEvents Btn_Swap As System.Windows.Forms.Button
    Friend WithEvents Btn_Abort As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As ToolTip
End Class
