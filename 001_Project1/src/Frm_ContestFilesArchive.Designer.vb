<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_ContestFilesArchive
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_ContestFilesArchive))
        Me.LstV_ArchivedFiles = New System.Windows.Forms.ListView()
        Me.Files = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.FileSize = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Btn_FetchAndRun = New System.Windows.Forms.Button()
        Me.Lab_Progress = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Lab_FileCount = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'LstV_ArchivedFiles
        '
        Me.LstV_ArchivedFiles.AllowDrop = True
        Me.LstV_ArchivedFiles.BackColor = System.Drawing.Color.Ivory
        Me.LstV_ArchivedFiles.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Files, Me.FileSize})
        Me.LstV_ArchivedFiles.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LstV_ArchivedFiles.FullRowSelect = True
        Me.LstV_ArchivedFiles.GridLines = True
        Me.LstV_ArchivedFiles.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.LstV_ArchivedFiles.HideSelection = False
        Me.LstV_ArchivedFiles.Location = New System.Drawing.Point(8, 173)
        Me.LstV_ArchivedFiles.MultiSelect = False
        Me.LstV_ArchivedFiles.Name = "LstV_ArchivedFiles"
        Me.LstV_ArchivedFiles.Size = New System.Drawing.Size(366, 447)
        Me.LstV_ArchivedFiles.TabIndex = 99
        Me.LstV_ArchivedFiles.UseCompatibleStateImageBehavior = False
        Me.LstV_ArchivedFiles.View = System.Windows.Forms.View.Details
        '
        'Files
        '
        Me.Files.Text = "Archived DRARATIA contest files available for download"
        Me.Files.Width = 280
        '
        'FileSize
        '
        Me.FileSize.Text = "Size"
        Me.FileSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.FileSize.Width = 65
        '
        'Btn_FetchAndRun
        '
        Me.Btn_FetchAndRun.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_FetchAndRun.Image = CType(resources.GetObject("Btn_FetchAndRun.Image"), System.Drawing.Image)
        Me.Btn_FetchAndRun.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_FetchAndRun.Location = New System.Drawing.Point(8, 626)
        Me.Btn_FetchAndRun.Name = "Btn_FetchAndRun"
        Me.Btn_FetchAndRun.Size = New System.Drawing.Size(193, 23)
        Me.Btn_FetchAndRun.TabIndex = 101
        Me.Btn_FetchAndRun.Text = "Download and run this contest file"
        Me.Btn_FetchAndRun.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Btn_FetchAndRun, "Get a copy of this contest file" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "from the DRARATIA archive and run it")
        Me.Btn_FetchAndRun.UseVisualStyleBackColor = True
        '
        'Lab_Progress
        '
        Me.Lab_Progress.BackColor = System.Drawing.Color.PaleGreen
        Me.Lab_Progress.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lab_Progress.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_Progress.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_Progress.Location = New System.Drawing.Point(122, 279)
        Me.Lab_Progress.Name = "Lab_Progress"
        Me.Lab_Progress.Size = New System.Drawing.Size(136, 21)
        Me.Lab_Progress.TabIndex = 103
        Me.Lab_Progress.Text = "Text set in code"
        Me.Lab_Progress.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Lab_FileCount
        '
        Me.Lab_FileCount.AutoSize = True
        Me.Lab_FileCount.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_FileCount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Lab_FileCount.Location = New System.Drawing.Point(13, 157)
        Me.Lab_FileCount.Name = "Lab_FileCount"
        Me.Lab_FileCount.Size = New System.Drawing.Size(114, 13)
        Me.Lab_FileCount.TabIndex = 104
        Me.Lab_FileCount.Text = "987 contest files found"
        Me.ToolTip1.SetToolTip(Me.Lab_FileCount, "You can visit the DRARATIA contest file archive at:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "http://www.contest-archive.example/con" &
        "test_datafiles/archive-contestfiles.htm")
        '
        'Timer1
        '
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.SeaShell
        Me.Label1.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label1.Location = New System.Drawing.Point(5, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(291, 40)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "You can download and run any of the DRARATIA contest files that have been emailed bac" &
    "k to us by scorers. They are now all available in the DRARATIA Online Archive."
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.SeaShell
        Me.Label2.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label2.Location = New System.Drawing.Point(5, 53)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(354, 42)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Double-click the file or select it and click the 'Download" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "and run this contest file' button. The tar" &
    "get file will be fetched" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "and stored in your Contest Files folder, then opened fr" &
    "om that location."
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.SeaShell
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox1.Location = New System.Drawing.Point(302, 10)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox1.TabIndex = 105
        Me.PictureBox1.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.SeaShell
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Location = New System.Drawing.Point(8, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(366, 137)
        Me.Panel1.TabIndex = 106
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.SeaShell
        Me.Label3.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label3.Location = New System.Drawing.Point(11, 97)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(274, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "● v5 data files are shown in blue for immediate download"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.SeaShell
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(11, 112)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(337, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "● v4 and earlier data files are grey and translated to v5 when retrieved"
        '
        'Frm_ContestFilesArchive
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(382, 655)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Lab_FileCount)
        Me.Controls.Add(Me.Lab_Progress)
        Me.Controls.Add(Me.Btn_FetchAndRun)
        Me.Controls.Add(Me.LstV_ArchivedFiles)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_ContestFilesArchive"
        Me.Text = "    DRARATIA Archive of past Contest Files"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LstV_ArchivedFiles As ListView
    Friend WithEvents Files As ColumnHeader
    Friend WithEvents Btn_FetchAndRun As Button
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents Lab_Progress As Label
    Friend WithEvents Timer1 As Timer
    Friend WithEvents Lab_FileCount As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents FileSize As ColumnHeader
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
End Class
