<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_RemoteFilesExplorer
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_RemoteFilesExplorer))
        Me.Panel_Base = New System.Windows.Forms.Panel()
        Me.Lab_FilesFound = New System.Windows.Forms.Label()
        Me.Btn_Refresh = New System.Windows.Forms.Button()
        Me.Btn_Delete = New System.Windows.Forms.Button()
        Me.LstV_Server = New System.Windows.Forms.ListView()
        Me.FileNames = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.FileDates = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.FileSize = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Lab_Working = New System.Windows.Forms.Label()
        Me.Btn_SelectAll = New System.Windows.Forms.Button()
        Me.Btn_ClearSelections = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Lab_RemoteAddress = New System.Windows.Forms.Label()
        Me.Pan_EdgeDown = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Lab_HeightExt = New System.Windows.Forms.Label()
        Me.Panel_Base.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Pan_EdgeDown.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel_Base
        '
        Me.Panel_Base.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel_Base.Controls.Add(Me.Pan_EdgeDown)
        Me.Panel_Base.Controls.Add(Me.Lab_FilesFound)
        Me.Panel_Base.Controls.Add(Me.Btn_Refresh)
        Me.Panel_Base.Location = New System.Drawing.Point(4, 386)
        Me.Panel_Base.Name = "Panel_Base"
        Me.Panel_Base.Size = New System.Drawing.Size(580, 31)
        Me.Panel_Base.TabIndex = 6
        '
        'Lab_FilesFound
        '
        Me.Lab_FilesFound.AutoSize = True
        Me.Lab_FilesFound.Location = New System.Drawing.Point(64, 8)
        Me.Lab_FilesFound.Name = "Lab_FilesFound"
        Me.Lab_FilesFound.Size = New System.Drawing.Size(64, 13)
        Me.Lab_FilesFound.TabIndex = 134
        Me.Lab_FilesFound.Text = "Set by code"
        '
        'Btn_Refresh
        '
        Me.Btn_Refresh.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_Refresh.Location = New System.Drawing.Point(4, 3)
        Me.Btn_Refresh.Name = "Btn_Refresh"
        Me.Btn_Refresh.Size = New System.Drawing.Size(54, 23)
        Me.Btn_Refresh.TabIndex = 133
        Me.Btn_Refresh.Text = "Refresh"
        Me.ToolTip1.SetToolTip(Me.Btn_Refresh, "Obtain a fresh list of files from the server")
        Me.Btn_Refresh.UseVisualStyleBackColor = True
        '
        'Btn_Delete
        '
        Me.Btn_Delete.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_Delete.ForeColor = System.Drawing.Color.Maroon
        Me.Btn_Delete.Location = New System.Drawing.Point(467, 39)
        Me.Btn_Delete.Name = "Btn_Delete"
        Me.Btn_Delete.Size = New System.Drawing.Size(110, 23)
        Me.Btn_Delete.TabIndex = 134
        Me.Btn_Delete.Text = "Delete selected files"
        Me.ToolTip1.SetToolTip(Me.Btn_Delete, "Delete the selected files. Take" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "care - you cannot 'undo' this step!")
        Me.Btn_Delete.UseVisualStyleBackColor = True
        '
        'LstV_Server
        '
        Me.LstV_Server.BackColor = System.Drawing.Color.Ivory
        Me.LstV_Server.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.FileNames, Me.FileDates, Me.FileSize})
        Me.LstV_Server.FullRowSelect = True
        Me.LstV_Server.GridLines = True
        Me.LstV_Server.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.LstV_Server.HideSelection = False
        Me.LstV_Server.LabelWrap = False
        Me.LstV_Server.Location = New System.Drawing.Point(8, 67)
        Me.LstV_Server.Name = "LstV_Server"
        Me.LstV_Server.Size = New System.Drawing.Size(569, 310)
        Me.LstV_Server.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.LstV_Server.TabIndex = 7
        Me.LstV_Server.UseCompatibleStateImageBehavior = False
        Me.LstV_Server.View = System.Windows.Forms.View.Details
        '
        'FileNames
        '
        Me.FileNames.Text = "Files found:"
        Me.FileNames.Width = 383
        '
        'FileDates
        '
        Me.FileDates.Text = "File date and time"
        Me.FileDates.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FileDates.Width = 115
        '
        'FileSize
        '
        Me.FileSize.Text = "File size"
        Me.FileSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.FileSize.Width = 50
        '
        'Lab_Working
        '
        Me.Lab_Working.AutoSize = True
        Me.Lab_Working.BackColor = System.Drawing.Color.Red
        Me.Lab_Working.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_Working.ForeColor = System.Drawing.Color.White
        Me.Lab_Working.Location = New System.Drawing.Point(84, 74)
        Me.Lab_Working.Name = "Lab_Working"
        Me.Lab_Working.Size = New System.Drawing.Size(70, 13)
        Me.Lab_Working.TabIndex = 8
        Me.Lab_Working.Text = "Working ..."
        '
        'Btn_SelectAll
        '
        Me.Btn_SelectAll.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_SelectAll.Location = New System.Drawing.Point(8, 39)
        Me.Btn_SelectAll.Name = "Btn_SelectAll"
        Me.Btn_SelectAll.Size = New System.Drawing.Size(60, 23)
        Me.Btn_SelectAll.TabIndex = 9
        Me.Btn_SelectAll.Text = "Select all"
        Me.ToolTip1.SetToolTip(Me.Btn_SelectAll, "Set all listed files to 'Selected'")
        Me.Btn_SelectAll.UseVisualStyleBackColor = True
        '
        'Btn_ClearSelections
        '
        Me.Btn_ClearSelections.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_ClearSelections.Location = New System.Drawing.Point(375, 39)
        Me.Btn_ClearSelections.Name = "Btn_ClearSelections"
        Me.Btn_ClearSelections.Size = New System.Drawing.Size(90, 23)
        Me.Btn_ClearSelections.TabIndex = 9
        Me.Btn_ClearSelections.Text = "Clear selections"
        Me.ToolTip1.SetToolTip(Me.Btn_ClearSelections, "Clear all selections")
        Me.Btn_ClearSelections.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.Panel1.Controls.Add(Me.Btn_Delete)
        Me.Panel1.Controls.Add(Me.Btn_ClearSelections)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Lab_RemoteAddress)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(584, 385)
        Me.Panel1.TabIndex = 135
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DarkRed
        Me.Label1.Location = New System.Drawing.Point(7, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(101, 12)
        Me.Label1.TabIndex = 557
        Me.Label1.Text = "Remote target location:"
        '
        'Lab_RemoteAddress
        '
        Me.Lab_RemoteAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_RemoteAddress.ForeColor = System.Drawing.Color.DarkRed
        Me.Lab_RemoteAddress.Location = New System.Drawing.Point(7, 20)
        Me.Lab_RemoteAddress.Name = "Lab_RemoteAddress"
        Me.Lab_RemoteAddress.Size = New System.Drawing.Size(565, 13)
        Me.Lab_RemoteAddress.TabIndex = 556
        Me.Lab_RemoteAddress.Text = "http://www.some_uri.com/folder"
        '
        'Pan_EdgeDown
        '
        Me.Pan_EdgeDown.Controls.Add(Me.PictureBox1)
        Me.Pan_EdgeDown.Controls.Add(Me.Label8)
        Me.Pan_EdgeDown.Controls.Add(Me.Lab_HeightExt)
        Me.Pan_EdgeDown.Location = New System.Drawing.Point(400, 9)
        Me.Pan_EdgeDown.Name = "Pan_EdgeDown"
        Me.Pan_EdgeDown.Size = New System.Drawing.Size(158, 20)
        Me.Pan_EdgeDown.TabIndex = 577
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.InitialImage = Nothing
        Me.PictureBox1.Location = New System.Drawing.Point(50, 5)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(11, 13)
        Me.PictureBox1.TabIndex = 577
        Me.PictureBox1.TabStop = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(176, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(3, 4)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(47, 12)
        Me.Label8.TabIndex = 575
        Me.Label8.Text = "Grab edge"
        '
        'Lab_HeightExt
        '
        Me.Lab_HeightExt.AutoSize = True
        Me.Lab_HeightExt.BackColor = System.Drawing.Color.Transparent
        Me.Lab_HeightExt.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lab_HeightExt.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_HeightExt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(176, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lab_HeightExt.Location = New System.Drawing.Point(62, 4)
        Me.Lab_HeightExt.Name = "Lab_HeightExt"
        Me.Lab_HeightExt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lab_HeightExt.Size = New System.Drawing.Size(93, 12)
        Me.Lab_HeightExt.TabIndex = 575
        Me.Lab_HeightExt.Text = "to change form height"
        '
        'Frm_RemoteFilesExplorer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(584, 416)
        Me.Controls.Add(Me.Btn_SelectAll)
        Me.Controls.Add(Me.Lab_Working)
        Me.Controls.Add(Me.LstV_Server)
        Me.Controls.Add(Me.Panel_Base)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(600, 1200)
        Me.MinimumSize = New System.Drawing.Size(600, 450)
        Me.Name = "Frm_RemoteFilesExplorer"
        Me.Text = "  Explore the files on the Server for this event"
        Me.TopMost = True
        Me.Panel_Base.ResumeLayout(False)
        Me.Panel_Base.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Pan_EdgeDown.ResumeLayout(False)
        Me.Pan_EdgeDown.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel_Base As System.Windows.Forms.Panel
    Friend WithEvents Btn_Refresh As System.Windows.Forms.Button
    Friend WithEvents Btn_Delete As System.Windows.Forms.Button
    Friend WithEvents LstV_Server As System.Windows.Forms.ListView
    Friend WithEvents FileNames As System.Windows.Forms.ColumnHeader
    Friend WithEvents Lab_Working As System.Windows.Forms.Label
    Friend WithEvents Btn_SelectAll As System.Windows.Forms.Button
    Friend WithEvents Btn_ClearSelections As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Lab_FilesFound As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Lab_RemoteAddress As System.Windows.Forms.Label
    Friend WithEvents FileDates As System.Windows.Forms.ColumnHeader
    Friend WithEvents FileSize As System.Windows.Forms.ColumnHeader
    Friend WithEvents Pan_EdgeDown As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Public WithEvents Label8 As Label
    Public WithEvents Lab_HeightExt As Label
End Class
