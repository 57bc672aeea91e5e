<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_PhotoExpImp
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_PhotoExpImp))
        Me.Lab_IntFolder = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Lstv_Photos = New System.Windows.Forms.ListView()
        Me.PhotoName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.DateCreated = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.DRARATIA_YN = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Btn_BrowseExtFolder = New System.Windows.Forms.Button()
        Me.Btn_Export = New System.Windows.Forms.Button()
        Me.Btn_Import = New System.Windows.Forms.Button()
        Me.Lab_ExtFolder = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Rad_IntList = New System.Windows.Forms.RadioButton()
        Me.Rad_ITElist = New System.Windows.Forms.RadioButton()
        Me.Btn_SelectACROpics = New System.Windows.Forms.Button()
        Me.Lab_Progress = New System.Windows.Forms.Label()
        Me.Btn_Clear = New System.Windows.Forms.Button()
        Me.Rad_ExtList = New System.Windows.Forms.RadioButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Lab_Selected = New System.Windows.Forms.Label()
        Me.Lab_Msgs = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Lab_FileCount = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.HdrStrip_1 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.HdrStrip_2 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Pbx_Help = New System.Windows.Forms.PictureBox()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.Pbx_Help, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Lab_IntFolder
        '
        Me.Lab_IntFolder.AutoEllipsis = True
        Me.Lab_IntFolder.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Lab_IntFolder.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lab_IntFolder.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_IntFolder.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_IntFolder.Location = New System.Drawing.Point(9, 48)
        Me.Lab_IntFolder.Name = "Lab_IntFolder"
        Me.Lab_IntFolder.Size = New System.Drawing.Size(424, 19)
        Me.Lab_IntFolder.TabIndex = 85
        Me.Lab_IntFolder.Text = "DRARATIA folder and path"
        Me.Lab_IntFolder.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(10, 76)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(136, 13)
        Me.Label3.TabIndex = 85
        Me.Label3.Text = "The external / target folder:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(168, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(218, 32)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(215, 12)
        Me.Label4.TabIndex = 85
        Me.Label4.Text = "see File > File system utilities > DRARATIA file locations"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(10, 31)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(126, 13)
        Me.Label1.TabIndex = 85
        Me.Label1.Text = "The DRARATIA photos folder:"
        '
        'Lstv_Photos
        '
        Me.Lstv_Photos.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.Lstv_Photos.BackColor = System.Drawing.Color.Ivory
        Me.Lstv_Photos.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.PhotoName, Me.DateCreated, Me.DRARATIA_YN})
        Me.Lstv_Photos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lstv_Photos.FullRowSelect = True
        Me.Lstv_Photos.GridLines = True
        Me.Lstv_Photos.HideSelection = False
        Me.Lstv_Photos.Location = New System.Drawing.Point(10, 103)
        Me.Lstv_Photos.Name = "Lstv_Photos"
        Me.Lstv_Photos.Size = New System.Drawing.Size(424, 283)
        Me.Lstv_Photos.TabIndex = 2
        Me.Lstv_Photos.UseCompatibleStateImageBehavior = False
        Me.Lstv_Photos.View = System.Windows.Forms.View.Details
        '
        'PhotoName
        '
        Me.PhotoName.Text = "DRARATIA photo filename"
        Me.PhotoName.Width = 195
        '
        'DateCreated
        '
        Me.DateCreated.Text = "Created"
        Me.DateCreated.Width = 75
        '
        'DRARATIA_YN
        '
        Me.DRARATIA_YN.Text = "File type"
        Me.DRARATIA_YN.Width = 132
        '
        'Btn_BrowseExtFolder
        '
        Me.Btn_BrowseExtFolder.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_BrowseExtFolder.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_BrowseExtFolder.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn_BrowseExtFolder.Location = New System.Drawing.Point(383, 92)
        Me.Btn_BrowseExtFolder.Name = "Btn_BrowseExtFolder"
        Me.Btn_BrowseExtFolder.Size = New System.Drawing.Size(50, 20)
        Me.Btn_BrowseExtFolder.TabIndex = 83
        Me.Btn_BrowseExtFolder.Text = "Browse"
        Me.ToolTip1.SetToolTip(Me.Btn_BrowseExtFolder, "Browse to select an external folder")
        Me.Btn_BrowseExtFolder.UseVisualStyleBackColor = True
        '
        'Btn_Export
        '
        Me.Btn_Export.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_Export.Location = New System.Drawing.Point(172, 576)
        Me.Btn_Export.Name = "Btn_Export"
        Me.Btn_Export.Size = New System.Drawing.Size(149, 34)
        Me.Btn_Export.TabIndex = 1
        Me.Btn_Export.Text = "Copy photos from the DRARATIA folder to the external target"
        Me.ToolTip1.SetToolTip(Me.Btn_Export, "Export the selected photos")
        Me.Btn_Export.UseVisualStyleBackColor = True
        '
        'Btn_Import
        '
        Me.Btn_Import.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_Import.Location = New System.Drawing.Point(9, 576)
        Me.Btn_Import.Name = "Btn_Import"
        Me.Btn_Import.Size = New System.Drawing.Size(157, 34)
        Me.Btn_Import.TabIndex = 2
        Me.Btn_Import.Text = "Copy photos from the external target into the DRARATIA folder"
        Me.ToolTip1.SetToolTip(Me.Btn_Import, "Import the selected photos")
        Me.Btn_Import.UseVisualStyleBackColor = True
        '
        'Lab_ExtFolder
        '
        Me.Lab_ExtFolder.AutoEllipsis = True
        Me.Lab_ExtFolder.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Lab_ExtFolder.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lab_ExtFolder.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lab_ExtFolder.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_ExtFolder.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_ExtFolder.Location = New System.Drawing.Point(9, 93)
        Me.Lab_ExtFolder.Name = "Lab_ExtFolder"
        Me.Lab_ExtFolder.Size = New System.Drawing.Size(372, 19)
        Me.Lab_ExtFolder.TabIndex = 85
        Me.Lab_ExtFolder.Text = "External folder and path"
        Me.Lab_ExtFolder.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(168, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(224, 77)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(207, 12)
        Me.Label6.TabIndex = 85
        Me.Label6.Text = "locate mouse over text if full file path is not visible"
        '
        'Rad_IntList
        '
        Me.Rad_IntList.AutoSize = True
        Me.Rad_IntList.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rad_IntList.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Rad_IntList.Location = New System.Drawing.Point(109, 33)
        Me.Rad_IntList.Name = "Rad_IntList"
        Me.Rad_IntList.Size = New System.Drawing.Size(215, 17)
        Me.Rad_IntList.TabIndex = 0
        Me.Rad_IntList.TabStop = True
        Me.Rad_IntList.Text = "All the photos in your DRARATIA photo folder"
        Me.ToolTip1.SetToolTip(Me.Rad_IntList, "The photographs in your designated DRARATIA folder will be listed")
        Me.Rad_IntList.UseVisualStyleBackColor = True
        '
        'Rad_ITElist
        '
        Me.Rad_ITElist.AutoSize = True
        Me.Rad_ITElist.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rad_ITElist.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Rad_ITElist.Location = New System.Drawing.Point(109, 49)
        Me.Rad_ITElist.Name = "Rad_ITElist"
        Me.Rad_ITElist.Size = New System.Drawing.Size(231, 17)
        Me.Rad_ITElist.TabIndex = 89
        Me.Rad_ITElist.TabStop = True
        Me.Rad_ITElist.Text = "All photos for this event in your DRARATIA folder"
        Me.Rad_ITElist.UseVisualStyleBackColor = True
        '
        'Btn_SelectACROpics
        '
        Me.Btn_SelectACROpics.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_SelectACROpics.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_SelectACROpics.ForeColor = System.Drawing.Color.DarkGreen
        Me.Btn_SelectACROpics.Image = CType(resources.GetObject("Btn_SelectACROpics.Image"), System.Drawing.Image)
        Me.Btn_SelectACROpics.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_SelectACROpics.Location = New System.Drawing.Point(221, 391)
        Me.Btn_SelectACROpics.Name = "Btn_SelectACROpics"
        Me.Btn_SelectACROpics.Size = New System.Drawing.Size(140, 23)
        Me.Btn_SelectACROpics.TabIndex = 88
        Me.Btn_SelectACROpics.Text = "Select all DRARATIA photos"
        Me.Btn_SelectACROpics.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Btn_SelectACROpics, "Select all DRARATIA 660x933 files")
        Me.Btn_SelectACROpics.UseVisualStyleBackColor = True
        '
        'Lab_Progress
        '
        Me.Lab_Progress.BackColor = System.Drawing.Color.Violet
        Me.Lab_Progress.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lab_Progress.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_Progress.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_Progress.Location = New System.Drawing.Point(83, 140)
        Me.Lab_Progress.Name = "Lab_Progress"
        Me.Lab_Progress.Size = New System.Drawing.Size(114, 25)
        Me.Lab_Progress.TabIndex = 85
        Me.Lab_Progress.Text = "Reading file data ..."
        Me.Lab_Progress.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Btn_Clear
        '
        Me.Btn_Clear.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_Clear.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Clear.ForeColor = System.Drawing.Color.DarkRed
        Me.Btn_Clear.Image = CType(resources.GetObject("Btn_Clear.Image"), System.Drawing.Image)
        Me.Btn_Clear.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_Clear.Location = New System.Drawing.Point(365, 391)
        Me.Btn_Clear.Name = "Btn_Clear"
        Me.Btn_Clear.Size = New System.Drawing.Size(69, 23)
        Me.Btn_Clear.TabIndex = 87
        Me.Btn_Clear.Text = "Clear all"
        Me.Btn_Clear.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Btn_Clear, "De-select all files")
        Me.Btn_Clear.UseVisualStyleBackColor = True
        '
        'Rad_ExtList
        '
        Me.Rad_ExtList.AutoSize = True
        Me.Rad_ExtList.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rad_ExtList.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Rad_ExtList.Location = New System.Drawing.Point(109, 65)
        Me.Rad_ExtList.Name = "Rad_ExtList"
        Me.Rad_ExtList.Size = New System.Drawing.Size(215, 17)
        Me.Rad_ExtList.TabIndex = 0
        Me.Rad_ExtList.TabStop = True
        Me.Rad_ExtList.Text = "Files in the above external / target folder"
        Me.ToolTip1.SetToolTip(Me.Rad_ExtList, "The photos in the set external folder will be listed")
        Me.Rad_ExtList.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(17, 33)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 13)
        Me.Label2.TabIndex = 85
        Me.Label2.Text = "Fill the table with:"
        '
        'Lab_Selected
        '
        Me.Lab_Selected.AutoSize = True
        Me.Lab_Selected.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_Selected.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_Selected.Location = New System.Drawing.Point(97, 395)
        Me.Lab_Selected.Name = "Lab_Selected"
        Me.Lab_Selected.Size = New System.Drawing.Size(85, 13)
        Me.Lab_Selected.TabIndex = 85
        Me.Lab_Selected.Text = "No files selected"
        '
        'Lab_Msgs
        '
        Me.Lab_Msgs.AutoSize = True
        Me.Lab_Msgs.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_Msgs.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_Msgs.Location = New System.Drawing.Point(8, 395)
        Me.Lab_Msgs.Name = "Lab_Msgs"
        Me.Lab_Msgs.Size = New System.Drawing.Size(55, 13)
        Me.Lab_Msgs.TabIndex = 85
        Me.Lab_Msgs.Text = "Messages"
        '
        'Timer1
        '
        '
        'Lab_FileCount
        '
        Me.Lab_FileCount.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_FileCount.Location = New System.Drawing.Point(323, 587)
        Me.Lab_FileCount.Name = "Lab_FileCount"
        Me.Lab_FileCount.Size = New System.Drawing.Size(31, 13)
        Me.Lab_FileCount.TabIndex = 85
        Me.Lab_FileCount.Text = "Nmbr"
        Me.Lab_FileCount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Lab_ExtFolder)
        Me.Panel2.Controls.Add(Me.HdrStrip_1)
        Me.Panel2.Controls.Add(Me.Lab_IntFolder)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.Btn_BrowseExtFolder)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Location = New System.Drawing.Point(9, 11)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(442, 123)
        Me.Panel2.TabIndex = 543
        '
        'HdrStrip_1
        '
        Me.HdrStrip_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HdrStrip_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HdrStrip_1.ForeColor = System.Drawing.Color.White
        Me.HdrStrip_1.Location = New System.Drawing.Point(0, 0)
        Me.HdrStrip_1.Name = "HdrStrip_1"
        Me.HdrStrip_1.Size = New System.Drawing.Size(440, 23)
        Me.HdrStrip_1.TabIndex = 550
        Me.HdrStrip_1.Text = "  Folder locations:"
        Me.HdrStrip_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Rad_IntList)
        Me.Panel3.Controls.Add(Me.HdrStrip_2)
        Me.Panel3.Controls.Add(Me.Rad_ITElist)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.Btn_SelectACROpics)
        Me.Panel3.Controls.Add(Me.Label5)
        Me.Panel3.Controls.Add(Me.Lab_Progress)
        Me.Panel3.Controls.Add(Me.Lab_Msgs)
        Me.Panel3.Controls.Add(Me.Lab_Selected)
        Me.Panel3.Controls.Add(Me.Btn_Clear)
        Me.Panel3.Controls.Add(Me.Rad_ExtList)
        Me.Panel3.Controls.Add(Me.Lstv_Photos)
        Me.Panel3.Location = New System.Drawing.Point(9, 144)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(442, 426)
        Me.Panel3.TabIndex = 544
        '
        'HdrStrip_2
        '
        Me.HdrStrip_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HdrStrip_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HdrStrip_2.ForeColor = System.Drawing.Color.White
        Me.HdrStrip_2.Location = New System.Drawing.Point(0, 0)
        Me.HdrStrip_2.Name = "HdrStrip_2"
        Me.HdrStrip_2.Size = New System.Drawing.Size(440, 23)
        Me.HdrStrip_2.TabIndex = 550
        Me.HdrStrip_2.Text = "  Photo filenames and details:"
        Me.HdrStrip_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(168, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(253, 87)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(160, 12)
        Me.Label5.TabIndex = 85
        Me.Label5.Text = "Click a column header to sort the table"
        '
        'Pbx_Help
        '
        Me.Pbx_Help.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Pbx_Help.ErrorImage = Nothing
        Me.Pbx_Help.Image = CType(resources.GetObject("Pbx_Help.Image"), System.Drawing.Image)
        Me.Pbx_Help.Location = New System.Drawing.Point(428, 576)
        Me.Pbx_Help.Name = "Pbx_Help"
        Me.Pbx_Help.Size = New System.Drawing.Size(23, 23)
        Me.Pbx_Help.TabIndex = 578
        Me.Pbx_Help.TabStop = False
        '
        'Frm_PhotoExpImp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(460, 618)
        Me.Controls.Add(Me.Pbx_Help)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Btn_Export)
        Me.Controls.Add(Me.Btn_Import)
        Me.Controls.Add(Me.Lab_FileCount)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_PhotoExpImp"
        Me.Text = "    Copy-Out or Copy-In some DRARATIA photos with another target folder"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.Pbx_Help, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Lstv_Photos As System.Windows.Forms.ListView
    Friend WithEvents PhotoName As System.Windows.Forms.ColumnHeader
    Friend WithEvents Btn_Export As System.Windows.Forms.Button
    Friend WithEvents Btn_Import As System.Windows.Forms.Button
    Friend WithEvents Btn_BrowseExtFolder As System.Windows.Forms.Button
    Friend WithEvents DateCreated As System.Windows.Forms.ColumnHeader
    Friend WithEvents Lab_IntFolder As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Lab_ExtFolder As System.Windows.Forms.Label
    Friend WithEvents Rad_ExtList As System.Windows.Forms.RadioButton
    Friend WithEvents Rad_IntList As System.Windows.Forms.RadioButton
    Friend WithEvents Lab_Msgs As System.Windows.Forms.Label
    Friend WithEvents DRARATIA_YN As System.Windows.Forms.ColumnHeader
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Lab_Selected As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Btn_Clear As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Lab_Progress As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Btn_SelectACROpics As System.Windows.Forms.Button
    Friend WithEvents Rad_ITElist As System.Windows.Forms.RadioButton
    Friend WithEvents Lab_FileCount As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents HdrStrip_1 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents HdrStrip_2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Pbx_Help As System.Windows.Forms.PictureBox
End Class
