<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_PilotMarksSwap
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_PilotMarksSwap))
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Btn_Abort = New System.Windows.Forms.Button()
        Me.Btn_Swap = New System.Windows.Forms.Button()
        Me.ComboPilotNames = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Lab_Pilot1 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label4 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(11, 10)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(297, 13)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Select Pilot-2 whose marks you wish to exchange with Pilot-1."
        '
        'Btn_Abort
        '
        Me.Btn_Abort.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_Abort.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Btn_Abort.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Abort.ForeColor = System.Drawing.Color.DarkRed
        Me.Btn_Abort.Location = New System.Drawing.Point(41, 125)
        Me.Btn_Abort.Name = "Btn_Abort"
        Me.Btn_Abort.Size = New System.Drawing.Size(43, 23)
        Me.Btn_Abort.TabIndex = 10
        Me.Btn_Abort.Text = "Abort"
        Me.ToolTip1.SetToolTip(Me.Btn_Abort, "Abort the swap and return to the open marks entry form")
        Me.Btn_Abort.UseVisualStyleBackColor = True
        '
        'Btn_Swap
        '
        Me.Btn_Swap.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_Swap.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Swap.ForeColor = System.Drawing.Color.DarkBlue
        Me.Btn_Swap.Location = New System.Drawing.Point(102, 115)
        Me.Btn_Swap.Name = "Btn_Swap"
        Me.Btn_Swap.Size = New System.Drawing.Size(175, 42)
        Me.Btn_Swap.TabIndex = 9
        Me.Btn_Swap.Text = "Exchange the marks between" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Pilot-1 and " &
    "Pilot-2 "
        Me.ToolTip1.SetToolTip(Me.Btn_Swap, "Click to swap all of the marks between the two selected Pilots")
        Me.Btn_Swap.UseVisualStyleBackColor = True
        '
        'ComboPilotNames
        '
        Me.ComboPilotNames.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboPilotNames.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboPilotNames.FormattingEnabled = True
        Me.ComboPilotNames.Location = New System.Drawing.Point(102, 87)
        Me.ComboPilotNames.Name = "ComboPilotNames"
        Me.ComboPilotNames.Size = New System.Drawing.Size(175, 21)
        Me.ComboPilotNames.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.ComboPilotNames, "Select a Pilot from this drop-list of all other Pilots flying the same sequence")
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(48, 91)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(47, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Pilot-2:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(48, 70)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 13)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Pilot-1:"
        '
        'Lab_Pilot1
        '
        Me.Lab_Pilot1.AutoSize = True
        Me.Lab_Pilot1.BackColor = System.Drawing.Color.Transparent
        Me.Lab_Pilot1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_Pilot1.Location = New System.Drawing.Point(103, 70)
        Me.Lab_Pilot1.Name = "Lab_Pilot1"
        Me.Lab_Pilot1.Size = New System.Drawing.Size(94, 13)
        Me.Lab_Pilot1.TabIndex = 17
        Me.Lab_Pilot1.Text = "[set to hold Pilot-1]"
        Me.ToolTip1.SetToolTip(Me.Lab_Pilot1, "The Pilot from the open marks entry form")
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(11, 29)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(309, 26)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "Pilot-2 must have either a complete set of marks already entered in the same form" &
    "at as Pilot-1, or no marks entered at all."
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(29, 70)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox1.TabIndex = 18
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(29, 91)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox2.TabIndex = 18
        Me.PictureBox2.TabStop = False
        '
        'Frm_PilotMarksSwap
        '
        Me.AcceptButton = Me.Btn_Swap
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CancelButton = Me.Btn_Abort
        Me.ClientSize = New System.Drawing.Size(334, 166)
        Me.ControlBox = False
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Lab_Pilot1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Btn_Abort)
        Me.Controls.Add(Me.Btn_Swap)
        Me.Controls.Add(Me.ComboPilotNames)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_PilotMarksSwap"
        Me.ShowIcon = False
        Me.Text = "    Exchange all the marks between two Pilots . . . ."
        Me.TopMost = True
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label3 As Label
    Friend WithEvents Btn_Abort As Button
    Friend WithEvents Btn_Swap As Button
    Friend WithEvents ComboPilotNames As ComboBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Lab_Pilot1 As Label
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents Label4 As Label
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents PictureBox2 As PictureBox
End Class
