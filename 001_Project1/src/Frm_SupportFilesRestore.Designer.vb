<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_SupportFilesRestore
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
        Dim Label5 As System.Windows.Forms.Label
        Dim Label6 As System.Windows.Forms.Label
        Dim Label8 As System.Windows.Forms.Label
        Dim Label9 As System.Windows.Forms.Label
        Dim Label10 As System.Windows.Forms.Label
        Dim Label11 As System.Windows.Forms.Label
        Dim Label12 As System.Windows.Forms.Label
        Dim Label13 As System.Windows.Forms.Label
        Dim Label14 As System.Windows.Forms.Label
        Dim Label15 As System.Windows.Forms.Label
        Dim Label16 As System.Windows.Forms.Label
        Dim Label17 As System.Windows.Forms.Label
        Dim Label22 As System.Windows.Forms.Label
        Dim Label23 As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_SupportFilesRestore))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Chk_draratia_actypes = New System.Windows.Forms.CheckBox()
        Me.Chk_comments = New System.Windows.Forms.CheckBox()
        Me.Chk_fairplay = New System.Windows.Forms.CheckBox()
        Me.Chk_impexpkp = New System.Windows.Forms.CheckBox()
        Me.Chk_keybd = New System.Windows.Forms.CheckBox()
        Me.Chk_levels = New System.Windows.Forms.CheckBox()
        Me.Chk_teams = New System.Windows.Forms.CheckBox()
        Me.Btn_RestoreFiles = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Btn_CloseExit = New System.Windows.Forms.Button()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.HdrStrip_1 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Label5 = New System.Windows.Forms.Label()
        Label6 = New System.Windows.Forms.Label()
        Label8 = New System.Windows.Forms.Label()
        Label9 = New System.Windows.Forms.Label()
        Label10 = New System.Windows.Forms.Label()
        Label11 = New System.Windows.Forms.Label()
        Label12 = New System.Windows.Forms.Label()
        Label13 = New System.Windows.Forms.Label()
        Label14 = New System.Windows.Forms.Label()
        Label15 = New System.Windows.Forms.Label()
        Label16 = New System.Windows.Forms.Label()
        Label17 = New System.Windows.Forms.Label()
        Label22 = New System.Windows.Forms.Label()
        Label23 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label5
        '
        Label5.AutoSize = True
        Label5.BackColor = System.Drawing.Color.Transparent
        Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label5.ForeColor = System.Drawing.Color.DarkBlue
        Label5.Location = New System.Drawing.Point(10, 30)
        Label5.Name = "Label5"
        Label5.Size = New System.Drawing.Size(85, 13)
        Label5.TabIndex = 0
        Label5.Text = "draratia_actypes.txt"
        Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Label6.AutoSize = True
        Label6.BackColor = System.Drawing.Color.Transparent
        Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label6.ForeColor = System.Drawing.Color.DarkBlue
        Label6.Location = New System.Drawing.Point(116, 31)
        Label6.Name = "Label6"
        Label6.Size = New System.Drawing.Size(310, 12)
        Label6.TabIndex = 0
        Label6.Text = "Provides the standardised list of A/c types for use at Pilot Registration time"
        Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Label8.AutoSize = True
        Label8.BackColor = System.Drawing.Color.Transparent
        Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label8.ForeColor = System.Drawing.Color.DarkBlue
        Label8.Location = New System.Drawing.Point(10, 48)
        Label8.Name = "Label8"
        Label8.Size = New System.Drawing.Size(73, 13)
        Label8.TabIndex = 0
        Label8.Text = "comments.xml"
        Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Label9.AutoSize = True
        Label9.BackColor = System.Drawing.Color.Transparent
        Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label9.ForeColor = System.Drawing.Color.DarkBlue
        Label9.Location = New System.Drawing.Point(116, 49)
        Label9.Name = "Label9"
        Label9.Size = New System.Drawing.Size(262, 12)
        Label9.TabIndex = 0
        Label9.Text = "Provides comment texts for the Remote Tablet Scoring system"
        Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Label10.AutoSize = True
        Label10.BackColor = System.Drawing.Color.Transparent
        Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label10.ForeColor = System.Drawing.Color.DarkBlue
        Label10.Location = New System.Drawing.Point(116, 67)
        Label10.Name = "Label10"
        Label10.Size = New System.Drawing.Size(321, 12)
        Label10.TabIndex = 0
        Label10.Text = "Provides the current 'Official' CIVA FairPlay System default statistical values"
        Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Label11.AutoSize = True
        Label11.BackColor = System.Drawing.Color.Transparent
        Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label11.ForeColor = System.Drawing.Color.DarkBlue
        Label11.Location = New System.Drawing.Point(10, 66)
        Label11.Name = "Label11"
        Label11.Size = New System.Drawing.Size(57, 13)
        Label11.TabIndex = 0
        Label11.Text = "fairplay.ctx"
        Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Label12.AutoSize = True
        Label12.BackColor = System.Drawing.Color.Transparent
        Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label12.ForeColor = System.Drawing.Color.DarkBlue
        Label12.Location = New System.Drawing.Point(10, 84)
        Label12.Name = "Label12"
        Label12.Size = New System.Drawing.Size(69, 13)
        Label12.TabIndex = 0
        Label12.Text = "impexpkp.ctx"
        Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Label13.AutoSize = True
        Label13.BackColor = System.Drawing.Color.Transparent
        Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label13.ForeColor = System.Drawing.Color.DarkBlue
        Label13.Location = New System.Drawing.Point(116, 85)
        Label13.Name = "Label13"
        Label13.Size = New System.Drawing.Size(316, 12)
        Label13.TabIndex = 0
        Label13.Text = "Provides CIVA, BAeA and IAC sequence K's and P's for all levels each year"
        Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Label14.AutoSize = True
        Label14.BackColor = System.Drawing.Color.Transparent
        Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label14.ForeColor = System.Drawing.Color.DarkBlue
        Label14.Location = New System.Drawing.Point(116, 103)
        Label14.Name = "Label14"
        Label14.Size = New System.Drawing.Size(233, 12)
        Label14.TabIndex = 0
        Label14.Text = "Stores the keyboard decode for Pilots raw marks entries"
        Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Label15.AutoSize = True
        Label15.BackColor = System.Drawing.Color.Transparent
        Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label15.ForeColor = System.Drawing.Color.DarkBlue
        Label15.Location = New System.Drawing.Point(10, 102)
        Label15.Name = "Label15"
        Label15.Size = New System.Drawing.Size(50, 13)
        Label15.TabIndex = 0
        Label15.Text = "keybd.txt"
        Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Label16.AutoSize = True
        Label16.BackColor = System.Drawing.Color.Transparent
        Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label16.ForeColor = System.Drawing.Color.DarkBlue
        Label16.Location = New System.Drawing.Point(116, 121)
        Label16.Name = "Label16"
        Label16.Size = New System.Drawing.Size(218, 12)
        Label16.TabIndex = 0
        Label16.Text = "Stores your 'default' set of Pilot Levels or Categories"
        Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Label17.AutoSize = True
        Label17.BackColor = System.Drawing.Color.Transparent
        Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label17.ForeColor = System.Drawing.Color.DarkBlue
        Label17.Location = New System.Drawing.Point(10, 120)
        Label17.Name = "Label17"
        Label17.Size = New System.Drawing.Size(48, 13)
        Label17.TabIndex = 0
        Label17.Text = "levels.txt"
        Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label22
        '
        Label22.AutoSize = True
        Label22.BackColor = System.Drawing.Color.Transparent
        Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label22.ForeColor = System.Drawing.Color.DarkBlue
        Label22.Location = New System.Drawing.Point(116, 139)
        Label22.Name = "Label22"
        Label22.Size = New System.Drawing.Size(315, 12)
        Label22.TabIndex = 0
        Label22.Text = "Stores your default list of up to 40 IOC Team abbreviations and national flags"
        Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label23
        '
        Label23.AutoSize = True
        Label23.BackColor = System.Drawing.Color.Transparent
        Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label23.ForeColor = System.Drawing.Color.DarkBlue
        Label23.Location = New System.Drawing.Point(10, 138)
        Label23.Name = "Label23"
        Label23.Size = New System.Drawing.Size(49, 13)
        Label23.TabIndex = 0
        Label23.Text = "teams.txt"
        Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.SeaShell
        Me.Label1.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label1.Location = New System.Drawing.Point(7, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(513, 27)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = resources.GetString("Label1.Text")
        '
        'Chk_draratia_actypes
        '
        Me.Chk_draratia_actypes.AutoSize = True
        Me.Chk_draratia_actypes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_draratia_actypes.Location = New System.Drawing.Point(481, 29)
        Me.Chk_draratia_actypes.Name = "Chk_draratia_actypes"
        Me.Chk_draratia_actypes.Size = New System.Drawing.Size(15, 14)
        Me.Chk_draratia_actypes.TabIndex = 2
        Me.Chk_draratia_actypes.UseVisualStyleBackColor = True
        '
        'Chk_comments
        '
        Me.Chk_comments.AutoSize = True
        Me.Chk_comments.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_comments.Location = New System.Drawing.Point(481, 47)
        Me.Chk_comments.Name = "Chk_comments"
        Me.Chk_comments.Size = New System.Drawing.Size(15, 14)
        Me.Chk_comments.TabIndex = 2
        Me.Chk_comments.UseVisualStyleBackColor = True
        '
        'Chk_fairplay
        '
        Me.Chk_fairplay.AutoSize = True
        Me.Chk_fairplay.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_fairplay.Location = New System.Drawing.Point(481, 65)
        Me.Chk_fairplay.Name = "Chk_fairplay"
        Me.Chk_fairplay.Size = New System.Drawing.Size(15, 14)
        Me.Chk_fairplay.TabIndex = 2
        Me.Chk_fairplay.UseVisualStyleBackColor = True
        '
        'Chk_impexpkp
        '
        Me.Chk_impexpkp.AutoSize = True
        Me.Chk_impexpkp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_impexpkp.Location = New System.Drawing.Point(481, 83)
        Me.Chk_impexpkp.Name = "Chk_impexpkp"
        Me.Chk_impexpkp.Size = New System.Drawing.Size(15, 14)
        Me.Chk_impexpkp.TabIndex = 2
        Me.Chk_impexpkp.UseVisualStyleBackColor = True
        '
        'Chk_keybd
        '
        Me.Chk_keybd.AutoSize = True
        Me.Chk_keybd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_keybd.Location = New System.Drawing.Point(481, 101)
        Me.Chk_keybd.Name = "Chk_keybd"
        Me.Chk_keybd.Size = New System.Drawing.Size(15, 14)
        Me.Chk_keybd.TabIndex = 2
        Me.Chk_keybd.UseVisualStyleBackColor = True
        '
        'Chk_levels
        '
        Me.Chk_levels.AutoSize = True
        Me.Chk_levels.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_levels.Location = New System.Drawing.Point(481, 119)
        Me.Chk_levels.Name = "Chk_levels"
        Me.Chk_levels.Size = New System.Drawing.Size(15, 14)
        Me.Chk_levels.TabIndex = 2
        Me.Chk_levels.UseVisualStyleBackColor = True
        '
        'Chk_teams
        '
        Me.Chk_teams.AutoSize = True
        Me.Chk_teams.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_teams.Location = New System.Drawing.Point(481, 137)
        Me.Chk_teams.Name = "Chk_teams"
        Me.Chk_teams.Size = New System.Drawing.Size(15, 14)
        Me.Chk_teams.TabIndex = 2
        Me.Chk_teams.UseVisualStyleBackColor = True
        '
        'Btn_RestoreFiles
        '
        Me.Btn_RestoreFiles.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_RestoreFiles.ForeColor = System.Drawing.Color.DarkGreen
        Me.Btn_RestoreFiles.Location = New System.Drawing.Point(127, 276)
        Me.Btn_RestoreFiles.Name = "Btn_RestoreFiles"
        Me.Btn_RestoreFiles.Size = New System.Drawing.Size(138, 23)
        Me.Btn_RestoreFiles.TabIndex = 4
        Me.Btn_RestoreFiles.Text = "Restore the selected files"
        Me.ToolTip1.SetToolTip(Me.Btn_RestoreFiles, "Replace the selected work-files with default" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "copies from the application source folder")
        Me.Btn_RestoreFiles.UseVisualStyleBackColor = True
        '
        'Btn_CloseExit
        '
        Me.Btn_CloseExit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn_CloseExit.Image = CType(resources.GetObject("Btn_CloseExit.Image"), System.Drawing.Image)
        Me.Btn_CloseExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_CloseExit.Location = New System.Drawing.Point(8, 276)
        Me.Btn_CloseExit.Name = "Btn_CloseExit"
        Me.Btn_CloseExit.Size = New System.Drawing.Size(104, 23)
        Me.Btn_CloseExit.TabIndex = 7
        Me.Btn_CloseExit.Text = "Close the Form"
        Me.Btn_CloseExit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Btn_CloseExit, "Save any changes" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "and close the form")
        Me.Btn_CloseExit.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.SeaShell
        Me.Label24.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label24.Location = New System.Drawing.Point(7, 36)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(513, 40)
        Me.Label24.TabIndex = 0
        Me.Label24.Text = resources.GetString("Label24.Text")
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Label12)
        Me.Panel1.Controls.Add(Me.HdrStrip_1)
        Me.Panel1.Controls.Add(Label5)
        Me.Panel1.Controls.Add(Me.Chk_draratia_actypes)
        Me.Panel1.Controls.Add(Me.Chk_impexpkp)
        Me.Panel1.Controls.Add(Me.Chk_levels)
        Me.Panel1.Controls.Add(Label6)
        Me.Panel1.Controls.Add(Label16)
        Me.Panel1.Controls.Add(Label13)
        Me.Panel1.Controls.Add(Me.Chk_comments)
        Me.Panel1.Controls.Add(Label15)
        Me.Panel1.Controls.Add(Label9)
        Me.Panel1.Controls.Add(Label17)
        Me.Panel1.Controls.Add(Label8)
        Me.Panel1.Controls.Add(Label23)
        Me.Panel1.Controls.Add(Me.Chk_fairplay)
        Me.Panel1.Controls.Add(Label14)
        Me.Panel1.Controls.Add(Label10)
        Me.Panel1.Controls.Add(Label22)
        Me.Panel1.Controls.Add(Me.Chk_teams)
        Me.Panel1.Controls.Add(Me.Chk_keybd)
        Me.Panel1.Controls.Add(Label11)
        Me.Panel1.Location = New System.Drawing.Point(8, 104)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(526, 166)
        Me.Panel1.TabIndex = 6
        '
        'HdrStrip_1
        '
        Me.HdrStrip_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HdrStrip_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HdrStrip_1.ForeColor = System.Drawing.Color.White
        Me.HdrStrip_1.Location = New System.Drawing.Point(0, -1)
        Me.HdrStrip_1.Name = "HdrStrip_1"
        Me.HdrStrip_1.Size = New System.Drawing.Size(525, 23)
        Me.HdrStrip_1.TabIndex = 1
        Me.HdrStrip_1.Text = "  Data files and their function:                                             " & _
    "                 Restore to ""As New"" status"
        Me.HdrStrip_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.SeaShell
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.Label24)
        Me.Panel2.Location = New System.Drawing.Point(8, 12)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(526, 85)
        Me.Panel2.TabIndex = 8
        '
        'Frm_SupportFilesRestore
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(542, 305)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Btn_CloseExit)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Btn_RestoreFiles)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_SupportFilesRestore"
        Me.Text = "    Restore your DRARATIA support files to their default status"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Chk_draratia_actypes As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_comments As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_fairplay As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_impexpkp As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_keybd As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_levels As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_teams As System.Windows.Forms.CheckBox
    Friend WithEvents Btn_RestoreFiles As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents HdrStrip_1 As System.Windows.Forms.Label
    Friend WithEvents Btn_CloseExit As Button
    Friend WithEvents Panel2 As Panel
End Class
