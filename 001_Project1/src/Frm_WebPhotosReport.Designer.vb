<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class Frm_WebPhotosReport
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_WebPhotosReport))
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.Ctx_BackUpFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStrip_Flags = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_MakePreviewPage = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStrip_UploadManager = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip_Instructions = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Btn_BrowseReportFolder = New System.Windows.Forms.Button()
        Me.Txt_OutputFileName = New System.Windows.Forms.TextBox()
        Me.Btn_Proceed = New System.Windows.Forms.Button()
        Me.Txt_PageHeader = New System.Windows.Forms.TextBox()
        Me.Btn_Upload = New System.Windows.Forms.Button()
        Me.Pbx_Help = New System.Windows.Forms.PictureBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Chk_TeamFlagsOnOff = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Lab_ReportTitle = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Btn_WebSysOverview = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Lab_WebStoreFolder = New System.Windows.Forms.Label()
        Me.HdrStrip_1 = New System.Windows.Forms.Label()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.Pbx_Help, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(236, 6)
        '
        'Ctx_BackUpFile
        '
        Me.Ctx_BackUpFile.Name = "Ctx_BackUpFile"
        Me.Ctx_BackUpFile.Size = New System.Drawing.Size(239, 22)
        Me.Ctx_BackUpFile.Text = "Store a Back-Up copy of this contest file"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStrip_Flags, Me.ToolStrip_MakePreviewPage, Me.ToolStripSeparator3, Me.ToolStrip_UploadManager, Me.Ctx_BackUpFile, Me.ToolStripSeparator4, Me.ToolStrip_Instructions})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.ShowImageMargin = False
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(240, 126)
        '
        'ToolStrip_Flags
        '
        Me.ToolStrip_Flags.Name = "ToolStrip_Flags"
        Me.ToolStrip_Flags.Size = New System.Drawing.Size(239, 22)
        Me.ToolStrip_Flags.Text = "Team flags on - click to turn off"
        '
        'ToolStrip_MakePreviewPage
        '
        Me.ToolStrip_MakePreviewPage.Name = "ToolStrip_MakePreviewPage"
        Me.ToolStrip_MakePreviewPage.Size = New System.Drawing.Size(239, 22)
        Me.ToolStrip_MakePreviewPage.Text = "Make and Preview the web page"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(236, 6)
        '
        'ToolStrip_UploadManager
        '
        Me.ToolStrip_UploadManager.Name = "ToolStrip_UploadManager"
        Me.ToolStrip_UploadManager.Size = New System.Drawing.Size(239, 22)
        Me.ToolStrip_UploadManager.Text = "Upload Manager"
        '
        'ToolStrip_Instructions
        '
        Me.ToolStrip_Instructions.Name = "ToolStrip_Instructions"
        Me.ToolStrip_Instructions.Size = New System.Drawing.Size(239, 22)
        Me.ToolStrip_Instructions.Text = "Instructions for using this form"
        '
        'Btn_BrowseReportFolder
        '
        Me.Btn_BrowseReportFolder.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_BrowseReportFolder.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_BrowseReportFolder.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn_BrowseReportFolder.Location = New System.Drawing.Point(410, 62)
        Me.Btn_BrowseReportFolder.Name = "Btn_BrowseReportFolder"
        Me.Btn_BrowseReportFolder.Size = New System.Drawing.Size(62, 22)
        Me.Btn_BrowseReportFolder.TabIndex = 122
        Me.Btn_BrowseReportFolder.Text = "Browse"
        Me.ToolTip1.SetToolTip(Me.Btn_BrowseReportFolder, "Browse to find the target location for this web file")
        Me.Btn_BrowseReportFolder.UseVisualStyleBackColor = True
        '
        'Txt_OutputFileName
        '
        Me.Txt_OutputFileName.BackColor = System.Drawing.Color.Ivory
        Me.Txt_OutputFileName.Location = New System.Drawing.Point(143, 88)
        Me.Txt_OutputFileName.MaxLength = 35
        Me.Txt_OutputFileName.Name = "Txt_OutputFileName"
        Me.Txt_OutputFileName.Size = New System.Drawing.Size(261, 20)
        Me.Txt_OutputFileName.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.Txt_OutputFileName, "This is the filename that you want the web file to" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "receive, without t" &
        "he "".htm"" suffix. It will be given" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the prefix ""wpics_""when created for " &
        "identification.")
        '
        'Btn_Proceed
        '
        Me.Btn_Proceed.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_Proceed.Image = CType(resources.GetObject("Btn_Proceed.Image"), System.Drawing.Image)
        Me.Btn_Proceed.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_Proceed.Location = New System.Drawing.Point(8, 187)
        Me.Btn_Proceed.Name = "Btn_Proceed"
        Me.Btn_Proceed.Size = New System.Drawing.Size(189, 23)
        Me.Btn_Proceed.TabIndex = 111
        Me.Btn_Proceed.Text = "Make and Preview the web page"
        Me.Btn_Proceed.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Btn_Proceed, "Make the web file and associated photos")
        Me.Btn_Proceed.UseVisualStyleBackColor = True
        '
        'Txt_PageHeader
        '
        Me.Txt_PageHeader.BackColor = System.Drawing.Color.Ivory
        Me.Txt_PageHeader.Location = New System.Drawing.Point(106, 112)
        Me.Txt_PageHeader.MaxLength = 96
        Me.Txt_PageHeader.Name = "Txt_PageHeader"
        Me.Txt_PageHeader.Size = New System.Drawing.Size(298, 20)
        Me.Txt_PageHeader.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.Txt_PageHeader, "This is the main header text at the top of your web page")
        '
        'Btn_Upload
        '
        Me.Btn_Upload.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_Upload.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Upload.ForeColor = System.Drawing.Color.Navy
        Me.Btn_Upload.Image = CType(resources.GetObject("Btn_Upload.Image"), System.Drawing.Image)
        Me.Btn_Upload.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Btn_Upload.Location = New System.Drawing.Point(410, 87)
        Me.Btn_Upload.Name = "Btn_Upload"
        Me.Btn_Upload.Size = New System.Drawing.Size(62, 54)
        Me.Btn_Upload.TabIndex = 546
        Me.Btn_Upload.Text = "Web Upload Manager"
        Me.Btn_Upload.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Btn_Upload, "Upload your Flying" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Order to the web")
        Me.Btn_Upload.UseVisualStyleBackColor = True
        '
        'Pbx_Help
        '
        Me.Pbx_Help.BackgroundImage = CType(resources.GetObject("Pbx_Help.BackgroundImage"), System.Drawing.Image)
        Me.Pbx_Help.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Pbx_Help.Location = New System.Drawing.Point(466, 187)
        Me.Pbx_Help.Name = "Pbx_Help"
        Me.Pbx_Help.Size = New System.Drawing.Size(23, 23)
        Me.Pbx_Help.TabIndex = 574
        Me.Pbx_Help.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Pbx_Help, "Open the DRARATIA Help" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "System for this page")
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(8, 47)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(342, 13)
        Me.Label6.TabIndex = 551
        Me.Label6.Text = "Photos page target folder - this folder is used for ALL web results output"
        '
        'Chk_TeamFlagsOnOff
        '
        Me.Chk_TeamFlagsOnOff.AutoSize = True
        Me.Chk_TeamFlagsOnOff.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_TeamFlagsOnOff.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Chk_TeamFlagsOnOff.Location = New System.Drawing.Point(107, 140)
        Me.Chk_TeamFlagsOnOff.Name = "Chk_TeamFlagsOnOff"
        Me.Chk_TeamFlagsOnOff.Size = New System.Drawing.Size(172, 17)
        Me.Chk_TeamFlagsOnOff.TabIndex = 547
        Me.Chk_TeamFlagsOnOff.Text = "Team flags on - click to turn off"
        Me.Chk_TeamFlagsOnOff.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(8, 117)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(91, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Page header text:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(102, 92)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(40, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "wpics_"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(8, 92)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(52, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Filename:"
        '
        'Lab_ReportTitle
        '
        Me.Lab_ReportTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_ReportTitle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_ReportTitle.Location = New System.Drawing.Point(107, 30)
        Me.Lab_ReportTitle.Name = "Lab_ReportTitle"
        Me.Lab_ReportTitle.Size = New System.Drawing.Size(202, 16)
        Me.Lab_ReportTitle.TabIndex = 0
        Me.Lab_ReportTitle.Text = "Set by software ..."
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(8, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(46, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Contest:"
        '
        'Btn_WebSysOverview
        '
        Me.Btn_WebSysOverview.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_WebSysOverview.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_WebSysOverview.ForeColor = System.Drawing.Color.DarkBlue
        Me.Btn_WebSysOverview.Image = CType(resources.GetObject("Btn_WebSysOverview.Image"), System.Drawing.Image)
        Me.Btn_WebSysOverview.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_WebSysOverview.Location = New System.Drawing.Point(301, 187)
        Me.Btn_WebSysOverview.Name = "Btn_WebSysOverview"
        Me.Btn_WebSysOverview.Size = New System.Drawing.Size(120, 23)
        Me.Btn_WebSysOverview.TabIndex = 545
        Me.Btn_WebSysOverview.Text = "DRARATIA web system"
        Me.Btn_WebSysOverview.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Btn_WebSysOverview.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Lab_WebStoreFolder)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.HdrStrip_1)
        Me.Panel1.Controls.Add(Me.Chk_TeamFlagsOnOff)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Btn_Upload)
        Me.Panel1.Controls.Add(Me.Lab_ReportTitle)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Btn_BrowseReportFolder)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Txt_PageHeader)
        Me.Panel1.Controls.Add(Me.Txt_OutputFileName)
        Me.Panel1.Location = New System.Drawing.Point(8, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(481, 169)
        Me.Panel1.TabIndex = 546
        '
        'Lab_WebStoreFolder
        '
        Me.Lab_WebStoreFolder.BackColor = System.Drawing.Color.MediumSlateBlue
        Me.Lab_WebStoreFolder.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lab_WebStoreFolder.ForeColor = System.Drawing.Color.White
        Me.Lab_WebStoreFolder.Location = New System.Drawing.Point(10, 63)
        Me.Lab_WebStoreFolder.Name = "Lab_WebStoreFolder"
        Me.Lab_WebStoreFolder.Size = New System.Drawing.Size(394, 20)
        Me.Lab_WebStoreFolder.TabIndex = 582
        Me.Lab_WebStoreFolder.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HdrStrip_1
        '
        Me.HdrStrip_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HdrStrip_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HdrStrip_1.ForeColor = System.Drawing.Color.White
        Me.HdrStrip_1.Location = New System.Drawing.Point(0, 0)
        Me.HdrStrip_1.Name = "HdrStrip_1"
        Me.HdrStrip_1.Size = New System.Drawing.Size(481, 23)
        Me.HdrStrip_1.TabIndex = 219
        Me.HdrStrip_1.Text = "   Select the Report to run, set the features you require: "
        Me.HdrStrip_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Frm_WebPhotosReport
        '
        Me.AcceptButton = Me.Btn_Proceed
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(498, 218)
        Me.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Controls.Add(Me.Pbx_Help)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Btn_Proceed)
        Me.Controls.Add(Me.Btn_WebSysOverview)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_WebPhotosReport"
        Me.Text = "    Web photo page Generator"
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.Pbx_Help, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ToolStripSeparator4 As ToolStripSeparator
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents Ctx_BackUpFile As ToolStripMenuItem
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    Friend WithEvents Btn_BrowseReportFolder As Button
    Friend WithEvents Txt_OutputFileName As TextBox
    Friend WithEvents Btn_Proceed As Button
    Friend WithEvents Label4 As Label
    Friend WithEvents Lab_ReportTitle As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Txt_PageHeader As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents ToolStrip_UploadManager As ToolStripMenuItem
    Friend WithEvents ToolStrip_Flags As ToolStripMenuItem
    Friend WithEvents ToolStrip_MakePreviewPage As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents Btn_WebSysOverview As Button
    Friend WithEvents Btn_Upload As Button
    Friend WithEvents Chk_TeamFlagsOnOff As CheckBox
    Friend WithEvents ToolStrip_Instructions As ToolStripMenuItem
    Friend WithEvents Label6 As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents HdrStrip_1 As Label
    Friend WithEvents Pbx_Help As PictureBox
    Friend WithEvents Lab_WebStoreFolder As Label
End Class
