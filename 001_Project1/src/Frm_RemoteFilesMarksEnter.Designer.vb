<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_RemoteFilesMarksEnter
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.HdrStrip_1 = New System.Windows.Forms.Label()
        Me.LstV_Packages = New System.Windows.Forms.ListView()
        Me.Col_File = New System.Windows.Forms.ColumnHeader()
        Me.Col_Date = New System.Windows.Forms.ColumnHeader()
        Me.Col_Size = New System.Windows.Forms.ColumnHeader()
        Me.Rad_ShowAll = New System.Windows.Forms.RadioButton()
        Me.Rad_ShowNew = New System.Windows.Forms.RadioButton()
        Me.Lab_Entered = New System.Windows.Forms.Label()
        Me.Pbx_Help = New System.Windows.Forms.PictureBox()
        Me.Btn_Refresh = New System.Windows.Forms.Button()
        Me.Btn_Enter = New System.Windows.Forms.Button()
        Me.Btn_Close = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'HdrStrip_1
        '
        Me.HdrStrip_1.Location = New System.Drawing.Point(0, 0)
        Me.HdrStrip_1.Size = New System.Drawing.Size(460, 18)
        Me.HdrStrip_1.Name = "HdrStrip_1"
        Me.HdrStrip_1.Text = "Marks packages returned from the remote tablets"
        Me.Controls.Add(Me.HdrStrip_1)
        '
        'LstV_Packages
        '
        Me.LstV_Packages.Location = New System.Drawing.Point(12, 26)
        Me.LstV_Packages.Size = New System.Drawing.Size(436, 200)
        Me.LstV_Packages.Name = "LstV_Packages"
        Me.LstV_Packages.View = System.Windows.Forms.View.Details
        Me.LstV_Packages.CheckBoxes = True
        Me.LstV_Packages.FullRowSelect = True
        Me.Controls.Add(Me.LstV_Packages)
        '
        'Col_File
        '
        Me.Col_File.Width = 250
        Me.Col_File.Text = "Package"
        Me.LstV_Packages.Columns.Add(Me.Col_File)
        '
        'Col_Date
        '
        Me.Col_Date.Width = 120
        Me.Col_Date.Text = "Date"
        Me.LstV_Packages.Columns.Add(Me.Col_Date)
        '
        'Col_Size
        '
        Me.Col_Size.Width = 60
        Me.Col_Size.Text = "Size"
        Me.LstV_Packages.Columns.Add(Me.Col_Size)
        '
        'Rad_ShowAll
        '
        Me.Rad_ShowAll.Location = New System.Drawing.Point(12, 234)
        Me.Rad_ShowAll.Size = New System.Drawing.Size(90, 20)
        Me.Rad_ShowAll.Name = "Rad_ShowAll"
        Me.Rad_ShowAll.Text = "Show all"
        Me.Controls.Add(Me.Rad_ShowAll)
        '
        'Rad_ShowNew
        '
        Me.Rad_ShowNew.Location = New System.Drawing.Point(110, 234)
        Me.Rad_ShowNew.Size = New System.Drawing.Size(130, 20)
        Me.Rad_ShowNew.Name = "Rad_ShowNew"
        Me.Rad_ShowNew.Text = "Show not entered"
        Me.Rad_ShowNew.Checked = True
        Me.Controls.Add(Me.Rad_ShowNew)
        '
        'Lab_Entered
        '
        Me.Lab_Entered.Location = New System.Drawing.Point(12, 260)
        Me.Lab_Entered.Name = "Lab_Entered"
        Me.Lab_Entered.AutoSize = True
        Me.Controls.Add(Me.Lab_Entered)
        '
        'Pbx_Help
        '
        Me.Pbx_Help.Location = New System.Drawing.Point(12, 284)
        Me.Pbx_Help.Size = New System.Drawing.Size(16, 16)
        Me.Pbx_Help.Name = "Pbx_Help"
        Me.Controls.Add(Me.Pbx_Help)
        '
        'Btn_Refresh
        '
        Me.Btn_Refresh.Location = New System.Drawing.Point(40, 280)
        Me.Btn_Refresh.Size = New System.Drawing.Size(80, 28)
        Me.Btn_Refresh.Name = "Btn_Refresh"
        Me.Btn_Refresh.Text = "Refresh"
        Me.Controls.Add(Me.Btn_Refresh)
        '
        'Btn_Enter
        '
        Me.Btn_Enter.Location = New System.Drawing.Point(200, 280)
        Me.Btn_Enter.Size = New System.Drawing.Size(160, 28)
        Me.Btn_Enter.Name = "Btn_Enter"
        Me.Btn_Enter.Text = "Enter the pilots marks"
        Me.Controls.Add(Me.Btn_Enter)
        '
        'Btn_Close
        '
        Me.Btn_Close.Location = New System.Drawing.Point(364, 280)
        Me.Btn_Close.Size = New System.Drawing.Size(84, 28)
        Me.Btn_Close.Name = "Btn_Close"
        Me.Btn_Close.Text = "Close"
        Me.Btn_Close.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Controls.Add(Me.Btn_Close)
        '
        'Frm_RemoteFilesMarksEnter
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Honeydew
        Me.CancelButton = Me.Btn_Close
        Me.ClientSize = New System.Drawing.Size(460, 320)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Remote tablets: enter returned marks"
        Me.Name = "Frm_RemoteFilesMarksEnter"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents HdrStrip_1 As System.Windows.Forms.Label
    Friend WithEvents LstV_Packages As System.Windows.Forms.ListView
    Friend WithEvents Col_File As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_Date As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_Size As System.Windows.Forms.ColumnHeader
    Friend WithEvents Rad_ShowAll As System.Windows.Forms.RadioButton
    Friend WithEvents Rad_ShowNew As System.Windows.Forms.RadioButton
    Friend WithEvents Lab_Entered As System.Windows.Forms.Label
    Friend WithEvents Pbx_Help As System.Windows.Forms.PictureBox
    Friend WithEvents Btn_Refresh As System.Windows.Forms.Button
    Friend WithEvents Btn_Enter As System.Windows.Forms.Button
    Friend WithEvents Btn_Close As System.Windows.Forms.Button
End Class
