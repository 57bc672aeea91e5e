<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_SequenceImagesLibrary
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_SequenceImagesLibrary))
    Me.LstV_ImageList = New System.Windows.Forms.ListView()
    Me.ContestTitle = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
    Me.SequenceRef = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
    Me.ImageFilePath = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
    Me.Pbx_Image = New System.Windows.Forms.PictureBox()
    Me.Label1 = New System.Windows.Forms.Label()
    Me.Lab_SourceFolder = New System.Windows.Forms.Label()
    Me.Btn_CopyTransfer = New System.Windows.Forms.Button()
    Me.Btn_Clear = New System.Windows.Forms.Button()
    Me.Label2 = New System.Windows.Forms.Label()
    Me.Label3 = New System.Windows.Forms.Label()
    Me.Lab_NoImages = New System.Windows.Forms.Label()
    Me.Panel1 = New System.Windows.Forms.Panel()
    Me.Panel2 = New System.Windows.Forms.Panel()
    CType(Me.Pbx_Image, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.Panel1.SuspendLayout()
    Me.Panel2.SuspendLayout()
    Me.SuspendLayout()
    '
    'LstV_ImageList
    '
    Me.LstV_ImageList.BackColor = System.Drawing.Color.Ivory
    Me.LstV_ImageList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ContestTitle, Me.SequenceRef, Me.ImageFilePath})
    Me.LstV_ImageList.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LstV_ImageList.FullRowSelect = True
    Me.LstV_ImageList.GridLines = True
    Me.LstV_ImageList.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
    Me.LstV_ImageList.HideSelection = False
    Me.LstV_ImageList.LabelWrap = False
    Me.LstV_ImageList.Location = New System.Drawing.Point(7, 113)
    Me.LstV_ImageList.MultiSelect = False
    Me.LstV_ImageList.Name = "LstV_ImageList"
    Me.LstV_ImageList.Size = New System.Drawing.Size(376, 525)
    Me.LstV_ImageList.Sorting = System.Windows.Forms.SortOrder.Ascending
    Me.LstV_ImageList.TabIndex = 3
    Me.LstV_ImageList.UseCompatibleStateImageBehavior = False
    Me.LstV_ImageList.View = System.Windows.Forms.View.Details
    '
    'ContestTitle
    '
    Me.ContestTitle.Text = "Contest file titles  (excl. spaces)"
    Me.ContestTitle.Width = 185
    '
    'SequenceRef
    '
    Me.SequenceRef.Text = "Sequence number / type / Pilot"
    Me.SequenceRef.Width = 170
    '
    'ImageFilePath
    '
    Me.ImageFilePath.Text = "Image File Path"
    Me.ImageFilePath.Width = 0
    '
    'Pbx_Image
    '
    Me.Pbx_Image.BackColor = System.Drawing.Color.White
    Me.Pbx_Image.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
    Me.Pbx_Image.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.Pbx_Image.InitialImage = Nothing
    Me.Pbx_Image.Location = New System.Drawing.Point(392, 113)
    Me.Pbx_Image.Name = "Pbx_Image"
    Me.Pbx_Image.Size = New System.Drawing.Size(250, 525)
    Me.Pbx_Image.TabIndex = 4
    Me.Pbx_Image.TabStop = False
    '
    'Label1
    '
    Me.Label1.AutoSize = True
    Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
    Me.Label1.Location = New System.Drawing.Point(392, 90)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(72, 13)
    Me.Label1.TabIndex = 5
    Me.Label1.Text = "Stored image:"
    '
    'Lab_SourceFolder
    '
    Me.Lab_SourceFolder.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Lab_SourceFolder.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Lab_SourceFolder.Location = New System.Drawing.Point(6, 90)
    Me.Lab_SourceFolder.Name = "Lab_SourceFolder"
    Me.Lab_SourceFolder.Size = New System.Drawing.Size(338, 16)
    Me.Lab_SourceFolder.TabIndex = 5
    Me.Lab_SourceFolder.Text = "List of 987 Images in [source folder path set in code]"
    '
    'Btn_CopyTransfer
    '
    Me.Btn_CopyTransfer.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
    Me.Btn_CopyTransfer.Cursor = System.Windows.Forms.Cursors.Hand
    Me.Btn_CopyTransfer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Btn_CopyTransfer.ForeColor = System.Drawing.Color.MediumBlue
    Me.Btn_CopyTransfer.Image = CType(resources.GetObject("Btn_CopyTransfer.Image"), System.Drawing.Image)
    Me.Btn_CopyTransfer.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.Btn_CopyTransfer.Location = New System.Drawing.Point(463, 85)
    Me.Btn_CopyTransfer.Name = "Btn_CopyTransfer"
    Me.Btn_CopyTransfer.Size = New System.Drawing.Size(179, 22)
    Me.Btn_CopyTransfer.TabIndex = 6
    Me.Btn_CopyTransfer.Text = "Copy this Image into the Editor"
    Me.Btn_CopyTransfer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.Btn_CopyTransfer.UseVisualStyleBackColor = True
    '
    'Btn_Clear
    '
    Me.Btn_Clear.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
    Me.Btn_Clear.Cursor = System.Windows.Forms.Cursors.Hand
    Me.Btn_Clear.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Btn_Clear.ForeColor = System.Drawing.Color.DarkRed
    Me.Btn_Clear.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.Btn_Clear.Location = New System.Drawing.Point(346, 86)
    Me.Btn_Clear.Name = "Btn_Clear"
    Me.Btn_Clear.Size = New System.Drawing.Size(36, 22)
    Me.Btn_Clear.TabIndex = 6
    Me.Btn_Clear.Text = "Clear"
    Me.Btn_Clear.UseVisualStyleBackColor = True
    '
    'Label2
    '
    Me.Label2.BackColor = System.Drawing.Color.SeaShell
    Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label2.ForeColor = System.Drawing.Color.DarkBlue
    Me.Label2.Location = New System.Drawing.Point(9, 5)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(357, 54)
    Me.Label2.TabIndex = 5
    Me.Label2.Text = resources.GetString("Label2.Text")
    '
    'Label3
    '
    Me.Label3.BackColor = System.Drawing.Color.SeaShell
    Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label3.ForeColor = System.Drawing.Color.DarkBlue
    Me.Label3.Location = New System.Drawing.Point(8, 5)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.Size(237, 54)
    Me.Label3.TabIndex = 5
    Me.Label3.Text = "Locate and select the contest sequence Image that you want to use, then either cl" & _
        "ick the 'Copy this Image' button or double-click the file line in the table to t" & _
        "ransfer it back into the Editor."
    '
    'Lab_NoImages
    '
    Me.Lab_NoImages.BackColor = System.Drawing.Color.Honeydew
    Me.Lab_NoImages.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.Lab_NoImages.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Lab_NoImages.ForeColor = System.Drawing.Color.DarkBlue
    Me.Lab_NoImages.Location = New System.Drawing.Point(150, 156)
    Me.Lab_NoImages.Name = "Lab_NoImages"
    Me.Lab_NoImages.Size = New System.Drawing.Size(82, 51)
    Me.Lab_NoImages.TabIndex = 5
    Me.Lab_NoImages.Text = "There are no images in this folder!"
    Me.Lab_NoImages.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'Panel1
    '
    Me.Panel1.BackColor = System.Drawing.Color.SeaShell
    Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.Panel1.Controls.Add(Me.Label2)
    Me.Panel1.Location = New System.Drawing.Point(7, 9)
    Me.Panel1.Name = "Panel1"
    Me.Panel1.Size = New System.Drawing.Size(376, 68)
    Me.Panel1.TabIndex = 8
    '
    'Panel2
    '
    Me.Panel2.BackColor = System.Drawing.Color.SeaShell
    Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.Panel2.Controls.Add(Me.Label3)
    Me.Panel2.Location = New System.Drawing.Point(392, 9)
    Me.Panel2.Name = "Panel2"
    Me.Panel2.Size = New System.Drawing.Size(250, 68)
    Me.Panel2.TabIndex = 8
    '
    'Frm_SequenceImagesLibrary
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
    Me.ClientSize = New System.Drawing.Size(651, 647)
    Me.Controls.Add(Me.Panel2)
    Me.Controls.Add(Me.Panel1)
    Me.Controls.Add(Me.Lab_NoImages)
    Me.Controls.Add(Me.Btn_Clear)
    Me.Controls.Add(Me.Btn_CopyTransfer)
    Me.Controls.Add(Me.Lab_SourceFolder)
    Me.Controls.Add(Me.Label1)
    Me.Controls.Add(Me.Pbx_Image)
    Me.Controls.Add(Me.LstV_ImageList)
    Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "Frm_SequenceImagesLibrary"
    Me.Text = "  DRARATIA Sequence Image Library Viewer - files stored by other contests"
    CType(Me.Pbx_Image, System.ComponentModel.ISupportInitialize).EndInit()
    Me.Panel1.ResumeLayout(False)
    Me.Panel2.ResumeLayout(False)
    Me.ResumeLayout(False)
    Me.PerformLayout()

End Sub
    Friend WithEvents LstV_ImageList As System.Windows.Forms.ListView
    Friend WithEvents ContestTitle As System.Windows.Forms.ColumnHeader
    Friend WithEvents SequenceRef As System.Windows.Forms.ColumnHeader
    Friend WithEvents Pbx_Image As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Lab_SourceFolder As System.Windows.Forms.Label
    Friend WithEvents Btn_CopyTransfer As System.Windows.Forms.Button
    Friend WithEvents Btn_Clear As System.Windows.Forms.Button
    Friend WithEvents ImageFilePath As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Lab_NoImages As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
End Class
