<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_TitleCreateEdit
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_TitleCreateEdit))
        Me.Txt_Title = New System.Windows.Forms.TextBox()
        Me.Btn_OK = New System.Windows.Forms.Button()
        Me.Lab_Edit = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Lab_single_multi_team = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Btn_Abort = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Txt_Title
        '
        Me.Txt_Title.BackColor = System.Drawing.Color.Ivory
        Me.Txt_Title.Location = New System.Drawing.Point(12, 29)
        Me.Txt_Title.MaxLength = 60
        Me.Txt_Title.Name = "Txt_Title"
        Me.Txt_Title.Size = New System.Drawing.Size(346, 20)
        Me.Txt_Title.TabIndex = 0
        Me.Txt_Title.WordWrap = False
        '
        'Btn_OK
        '
        Me.Btn_OK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_OK.ForeColor = System.Drawing.Color.DarkGreen
        Me.Btn_OK.Location = New System.Drawing.Point(367, 27)
        Me.Btn_OK.Name = "Btn_OK"
        Me.Btn_OK.Size = New System.Drawing.Size(51, 23)
        Me.Btn_OK.TabIndex = 1
        Me.Btn_OK.Text = "OK"
        Me.ToolTip1.SetToolTip(Me.Btn_OK, "Capture the title and return to use it")
        Me.Btn_OK.UseVisualStyleBackColor = True
        '
        'Lab_Edit
        '
        Me.Lab_Edit.AutoSize = True
        Me.Lab_Edit.Location = New System.Drawing.Point(13, 11)
        Me.Lab_Edit.Name = "Lab_Edit"
        Me.Lab_Edit.Size = New System.Drawing.Size(165, 13)
        Me.Lab_Edit.TabIndex = 2
        Me.Lab_Edit.Text = "Edit / revise the title and click OK"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(13, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(450, 39)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = resources.GetString("Label2.Text")
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.SeaShell
        Me.Label3.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label3.Location = New System.Drawing.Point(12, 105)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(434, 42)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = resources.GetString("Label3.Text")
        '
        'Lab_single_multi_team
        '
        Me.Lab_single_multi_team.BackColor = System.Drawing.Color.SeaShell
        Me.Lab_single_multi_team.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_single_multi_team.Location = New System.Drawing.Point(27, 57)
        Me.Lab_single_multi_team.Name = "Lab_single_multi_team"
        Me.Lab_single_multi_team.Size = New System.Drawing.Size(237, 42)
        Me.Lab_single_multi_team.TabIndex = 0
        Me.Lab_single_multi_team.Text = "single_" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "multi_" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "team_"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.SeaShell
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label4.Location = New System.Drawing.Point(12, 6)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(152, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Note about Web Reports!"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.SeaShell
        Me.Label1.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label1.Location = New System.Drawing.Point(12, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(434, 26)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "If this report title has already been used to upload some web results then changi" &
    "ng it will affect all of the:"
        '
        'Btn_Abort
        '
        Me.Btn_Abort.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_Abort.ForeColor = System.Drawing.Color.DarkRed
        Me.Btn_Abort.Location = New System.Drawing.Point(422, 27)
        Me.Btn_Abort.Name = "Btn_Abort"
        Me.Btn_Abort.Size = New System.Drawing.Size(51, 23)
        Me.Btn_Abort.TabIndex = 5
        Me.Btn_Abort.Text = "Abort"
        Me.ToolTip1.SetToolTip(Me.Btn_Abort, "Close the form and discard any text entered")
        Me.Btn_Abort.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.SeaShell
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Lab_single_multi_team)
        Me.Panel1.Location = New System.Drawing.Point(12, 108)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(461, 155)
        Me.Panel1.TabIndex = 7
        '
        'Frm_TitleCreateEdit
        '
        Me.AcceptButton = Me.Btn_OK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(494, 271)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Btn_Abort)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Lab_Edit)
        Me.Controls.Add(Me.Btn_OK)
        Me.Controls.Add(Me.Txt_Title)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_TitleCreateEdit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "   Title set by caller"
        Me.TopMost = True
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Txt_Title As TextBox
    Friend WithEvents Btn_OK As Button
    Friend WithEvents Lab_Edit As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Lab_single_multi_team As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents Btn_Abort As Button
    Friend WithEvents Panel1 As Panel
End Class
