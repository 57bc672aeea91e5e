<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_EmailCopyManager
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_EmailCopyManager))
        Me.Chk_ContestFile = New System.Windows.Forms.CheckBox()
        Me.Chk_Photos = New System.Windows.Forms.CheckBox()
        Me.Chk_SequenceImages = New System.Windows.Forms.CheckBox()
        Me.Lab_ContestFileSize = New System.Windows.Forms.Label()
        Me.Lab_PhotoSize = New System.Windows.Forms.Label()
        Me.Lab_SeqImgSize = New System.Windows.Forms.Label()
        Me.Lab_TotalSize = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Lab_CfileNmbr = New System.Windows.Forms.Label()
        Me.Lab_PhotoNmbr = New System.Windows.Forms.Label()
        Me.Lab_TotalNmbr = New System.Windows.Forms.Label()
        Me.Lab_SeqImgNmbr = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Txt_CopyPath = New System.Windows.Forms.TextBox()
        Me.Lab_CopyMessage = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel_Copy = New System.Windows.Forms.Panel()
        Me.HdrStrip_2 = New System.Windows.Forms.Label()
        Me.Btn_Browse = New System.Windows.Forms.Button()
        Me.Btn_CopyFiles = New System.Windows.Forms.Button()
        Me.Btn_CloseExit = New System.Windows.Forms.Button()
        Me.Panel_Copy.SuspendLayout()
        Me.SuspendLayout()
        '
        'Chk_ContestFile
        '
        Me.Chk_ContestFile.AutoSize = True
        Me.Chk_ContestFile.Checked = True
        Me.Chk_ContestFile.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Chk_ContestFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_ContestFile.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Chk_ContestFile.Location = New System.Drawing.Point(11, 37)
        Me.Chk_ContestFile.Name = "Chk_ContestFile"
        Me.Chk_ContestFile.Size = New System.Drawing.Size(162, 17)
        Me.Chk_ContestFile.TabIndex = 0
        Me.Chk_ContestFile.Text = "The open DRARATIA contest file:"
        Me.Chk_ContestFile.UseVisualStyleBackColor = True
        '
        'Chk_Photos
        '
        Me.Chk_Photos.AutoSize = True
        Me.Chk_Photos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_Photos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Chk_Photos.Location = New System.Drawing.Point(11, 56)
        Me.Chk_Photos.Name = "Chk_Photos"
        Me.Chk_Photos.Size = New System.Drawing.Size(287, 17)
        Me.Chk_Photos.TabIndex = 1
        Me.Chk_Photos.Text = "All the DRARATIA Pilots and Officials photos from this event:"
        Me.Chk_Photos.UseVisualStyleBackColor = True
        '
        'Chk_SequenceImages
        '
        Me.Chk_SequenceImages.AutoSize = True
        Me.Chk_SequenceImages.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_SequenceImages.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Chk_SequenceImages.Location = New System.Drawing.Point(11, 75)
        Me.Chk_SequenceImages.Name = "Chk_SequenceImages"
        Me.Chk_SequenceImages.Size = New System.Drawing.Size(265, 17)
        Me.Chk_SequenceImages.TabIndex = 2
        Me.Chk_SequenceImages.Text = "All the DRARATIA sequence image files from this event:"
        Me.Chk_SequenceImages.UseVisualStyleBackColor = True
        '
        'Lab_ContestFileSize
        '
        Me.Lab_ContestFileSize.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_ContestFileSize.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_ContestFileSize.Location = New System.Drawing.Point(423, 38)
        Me.Lab_ContestFileSize.Name = "Lab_ContestFileSize"
        Me.Lab_ContestFileSize.Size = New System.Drawing.Size(62, 13)
        Me.Lab_ContestFileSize.TabIndex = 3
        Me.Lab_ContestFileSize.Text = "123 KB"
        Me.Lab_ContestFileSize.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Lab_PhotoSize
        '
        Me.Lab_PhotoSize.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_PhotoSize.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_PhotoSize.Location = New System.Drawing.Point(423, 57)
        Me.Lab_PhotoSize.Name = "Lab_PhotoSize"
        Me.Lab_PhotoSize.Size = New System.Drawing.Size(62, 13)
        Me.Lab_PhotoSize.TabIndex = 3
        Me.Lab_PhotoSize.Text = "123 KB"
        Me.Lab_PhotoSize.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Lab_SeqImgSize
        '
        Me.Lab_SeqImgSize.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_SeqImgSize.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_SeqImgSize.Location = New System.Drawing.Point(423, 76)
        Me.Lab_SeqImgSize.Name = "Lab_SeqImgSize"
        Me.Lab_SeqImgSize.Size = New System.Drawing.Size(62, 13)
        Me.Lab_SeqImgSize.TabIndex = 3
        Me.Lab_SeqImgSize.Text = "123 KB"
        Me.Lab_SeqImgSize.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Lab_TotalSize
        '
        Me.Lab_TotalSize.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_TotalSize.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Lab_TotalSize.Location = New System.Drawing.Point(426, 97)
        Me.Lab_TotalSize.Name = "Lab_TotalSize"
        Me.Lab_TotalSize.Size = New System.Drawing.Size(62, 13)
        Me.Lab_TotalSize.TabIndex = 3
        Me.Lab_TotalSize.Text = "123 KB"
        Me.Lab_TotalSize.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.Location = New System.Drawing.Point(400, 27)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(82, 9)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Files              Disk size"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.LightGray
        Me.Panel1.Location = New System.Drawing.Point(400, 93)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(84, 1)
        Me.Panel1.TabIndex = 6
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.DimGray
        Me.Label9.Location = New System.Drawing.Point(359, 98)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(33, 12)
        Me.Label9.TabIndex = 7
        Me.Label9.Text = "Totals:"
        '
        'Lab_CfileNmbr
        '
        Me.Lab_CfileNmbr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_CfileNmbr.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_CfileNmbr.Location = New System.Drawing.Point(399, 38)
        Me.Lab_CfileNmbr.Name = "Lab_CfileNmbr"
        Me.Lab_CfileNmbr.Size = New System.Drawing.Size(23, 13)
        Me.Lab_CfileNmbr.TabIndex = 3
        Me.Lab_CfileNmbr.Text = "99"
        Me.Lab_CfileNmbr.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Lab_PhotoNmbr
        '
        Me.Lab_PhotoNmbr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_PhotoNmbr.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_PhotoNmbr.Location = New System.Drawing.Point(389, 57)
        Me.Lab_PhotoNmbr.Name = "Lab_PhotoNmbr"
        Me.Lab_PhotoNmbr.Size = New System.Drawing.Size(34, 13)
        Me.Lab_PhotoNmbr.TabIndex = 3
        Me.Lab_PhotoNmbr.Text = "99"
        Me.Lab_PhotoNmbr.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Lab_TotalNmbr
        '
        Me.Lab_TotalNmbr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_TotalNmbr.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Lab_TotalNmbr.Location = New System.Drawing.Point(389, 97)
        Me.Lab_TotalNmbr.Name = "Lab_TotalNmbr"
        Me.Lab_TotalNmbr.Size = New System.Drawing.Size(34, 13)
        Me.Lab_TotalNmbr.TabIndex = 3
        Me.Lab_TotalNmbr.Text = "99"
        Me.Lab_TotalNmbr.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Lab_SeqImgNmbr
        '
        Me.Lab_SeqImgNmbr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_SeqImgNmbr.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_SeqImgNmbr.Location = New System.Drawing.Point(389, 76)
        Me.Lab_SeqImgNmbr.Name = "Lab_SeqImgNmbr"
        Me.Lab_SeqImgNmbr.Size = New System.Drawing.Size(34, 13)
        Me.Lab_SeqImgNmbr.TabIndex = 3
        Me.Lab_SeqImgNmbr.Text = "99"
        Me.Lab_SeqImgNmbr.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(254, 146)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(77, 13)
        Me.Label17.TabIndex = 7
        Me.Label17.Text = "targetfolder/ ..."
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(82, 147)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(169, 12)
        Me.Label16.TabIndex = 7
        Me.Label16.Text = "Contest file is copied into  . . . . . . . . . . . ."
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(254, 161)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(114, 13)
        Me.Label13.TabIndex = 7
        Me.Label13.Text = "targetfolder/photos/ ..."
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(82, 162)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(169, 12)
        Me.Label15.TabIndex = 7
        Me.Label15.Text = "Photos are copied into   . . . . . . . . . . . . . ."
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(254, 176)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(134, 13)
        Me.Label10.TabIndex = 7
        Me.Label10.Text = "targetfolder/sequences/ ..."
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(82, 177)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(169, 12)
        Me.Label14.TabIndex = 7
        Me.Label14.Text = "Sequence Images are copied into   . . . . ."
        '
        'Txt_CopyPath
        '
        Me.Txt_CopyPath.BackColor = System.Drawing.Color.Ivory
        Me.Txt_CopyPath.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_CopyPath.Location = New System.Drawing.Point(78, 121)
        Me.Txt_CopyPath.Name = "Txt_CopyPath"
        Me.Txt_CopyPath.ReadOnly = True
        Me.Txt_CopyPath.Size = New System.Drawing.Size(337, 20)
        Me.Txt_CopyPath.TabIndex = 1
        '
        'Lab_CopyMessage
        '
        Me.Lab_CopyMessage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_CopyMessage.ForeColor = System.Drawing.Color.DarkGreen
        Me.Lab_CopyMessage.Location = New System.Drawing.Point(416, 152)
        Me.Lab_CopyMessage.Name = "Lab_CopyMessage"
        Me.Lab_CopyMessage.Size = New System.Drawing.Size(73, 18)
        Me.Lab_CopyMessage.TabIndex = 7
        Me.Lab_CopyMessage.Text = "Done!"
        Me.Lab_CopyMessage.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(7, 124)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(70, 13)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "Target folder:"
        '
        'Panel_Copy
        '
        Me.Panel_Copy.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel_Copy.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Copy.Controls.Add(Me.Label2)
        Me.Panel_Copy.Controls.Add(Me.Label17)
        Me.Panel_Copy.Controls.Add(Me.Chk_ContestFile)
        Me.Panel_Copy.Controls.Add(Me.Lab_TotalSize)
        Me.Panel_Copy.Controls.Add(Me.HdrStrip_2)
        Me.Panel_Copy.Controls.Add(Me.Panel1)
        Me.Panel_Copy.Controls.Add(Me.Label16)
        Me.Panel_Copy.Controls.Add(Me.Lab_CfileNmbr)
        Me.Panel_Copy.Controls.Add(Me.Label8)
        Me.Panel_Copy.Controls.Add(Me.Lab_PhotoNmbr)
        Me.Panel_Copy.Controls.Add(Me.Label13)
        Me.Panel_Copy.Controls.Add(Me.Lab_SeqImgSize)
        Me.Panel_Copy.Controls.Add(Me.Lab_CopyMessage)
        Me.Panel_Copy.Controls.Add(Me.Label9)
        Me.Panel_Copy.Controls.Add(Me.Label15)
        Me.Panel_Copy.Controls.Add(Me.Chk_Photos)
        Me.Panel_Copy.Controls.Add(Me.Btn_Browse)
        Me.Panel_Copy.Controls.Add(Me.Lab_TotalNmbr)
        Me.Panel_Copy.Controls.Add(Me.Label10)
        Me.Panel_Copy.Controls.Add(Me.Lab_PhotoSize)
        Me.Panel_Copy.Controls.Add(Me.Txt_CopyPath)
        Me.Panel_Copy.Controls.Add(Me.Lab_ContestFileSize)
        Me.Panel_Copy.Controls.Add(Me.Btn_CopyFiles)
        Me.Panel_Copy.Controls.Add(Me.Chk_SequenceImages)
        Me.Panel_Copy.Controls.Add(Me.Label14)
        Me.Panel_Copy.Controls.Add(Me.Lab_SeqImgNmbr)
        Me.Panel_Copy.Location = New System.Drawing.Point(8, 8)
        Me.Panel_Copy.Name = "Panel_Copy"
        Me.Panel_Copy.Size = New System.Drawing.Size(498, 202)
        Me.Panel_Copy.TabIndex = 217
        '
        'HdrStrip_2
        '
        Me.HdrStrip_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HdrStrip_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HdrStrip_2.ForeColor = System.Drawing.Color.White
        Me.HdrStrip_2.Location = New System.Drawing.Point(0, -3)
        Me.HdrStrip_2.Name = "HdrStrip_2"
        Me.HdrStrip_2.Size = New System.Drawing.Size(497, 23)
        Me.HdrStrip_2.TabIndex = 214
        Me.HdrStrip_2.Text = "   Select the required options and set the target folder: "
        Me.HdrStrip_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Btn_Browse
        '
        Me.Btn_Browse.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_Browse.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_Browse.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Browse.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn_Browse.Image = CType(resources.GetObject("Btn_Browse.Image"), System.Drawing.Image)
        Me.Btn_Browse.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_Browse.Location = New System.Drawing.Point(421, 120)
        Me.Btn_Browse.Name = "Btn_Browse"
        Me.Btn_Browse.Size = New System.Drawing.Size(62, 23)
        Me.Btn_Browse.TabIndex = 0
        Me.Btn_Browse.Text = "Browse"
        Me.Btn_Browse.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Btn_Browse.UseVisualStyleBackColor = True
        '
        'Btn_CopyFiles
        '
        Me.Btn_CopyFiles.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_CopyFiles.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_CopyFiles.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Btn_CopyFiles.Image = CType(resources.GetObject("Btn_CopyFiles.Image"), System.Drawing.Image)
        Me.Btn_CopyFiles.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Btn_CopyFiles.Location = New System.Drawing.Point(11, 147)
        Me.Btn_CopyFiles.Name = "Btn_CopyFiles"
        Me.Btn_CopyFiles.Size = New System.Drawing.Size(61, 40)
        Me.Btn_CopyFiles.TabIndex = 8
        Me.Btn_CopyFiles.Text = " Copy " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " the files"
        Me.Btn_CopyFiles.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Btn_CopyFiles.UseVisualStyleBackColor = True
        '
        'Btn_CloseExit
        '
        Me.Btn_CloseExit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn_CloseExit.Image = CType(resources.GetObject("Btn_CloseExit.Image"), System.Drawing.Image)
        Me.Btn_CloseExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_CloseExit.Location = New System.Drawing.Point(8, 216)
        Me.Btn_CloseExit.Name = "Btn_CloseExit"
        Me.Btn_CloseExit.Size = New System.Drawing.Size(104, 23)
        Me.Btn_CloseExit.TabIndex = 218
        Me.Btn_CloseExit.Text = "Close the Form"
        Me.Btn_CloseExit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Btn_CloseExit.UseVisualStyleBackColor = True
        '
        'Frm_EmailCopyManager
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(514, 247)
        Me.Controls.Add(Me.Btn_CloseExit)
        Me.Controls.Add(Me.Panel_Copy)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_EmailCopyManager"
        Me.Text = "    Copy your contest files to another location"
        Me.Panel_Copy.ResumeLayout(False)
        Me.Panel_Copy.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Chk_ContestFile As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_Photos As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_SequenceImages As System.Windows.Forms.CheckBox
    Friend WithEvents Lab_ContestFileSize As System.Windows.Forms.Label
    Friend WithEvents Lab_PhotoSize As System.Windows.Forms.Label
    Friend WithEvents Lab_SeqImgSize As System.Windows.Forms.Label
    Friend WithEvents Lab_TotalSize As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Lab_PhotoNmbr As System.Windows.Forms.Label
    Friend WithEvents Lab_TotalNmbr As System.Windows.Forms.Label
    Friend WithEvents Lab_SeqImgNmbr As System.Windows.Forms.Label
    Friend WithEvents Lab_CfileNmbr As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Btn_CopyFiles As System.Windows.Forms.Button
    Friend WithEvents Txt_CopyPath As System.Windows.Forms.TextBox
    Friend WithEvents Btn_Browse As System.Windows.Forms.Button
    Friend WithEvents Lab_CopyMessage As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Panel_Copy As System.Windows.Forms.Panel
    Friend WithEvents HdrStrip_2 As System.Windows.Forms.Label
    Friend WithEvents Btn_CloseExit As System.Windows.Forms.Button
End Class
