<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_KpImportOpenAeroVisio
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_KpImportOpenAeroVisio))
        Me.Btn_Browse = New System.Windows.Forms.Button()
        Me.LstV_OpenAeroData = New System.Windows.Forms.ListView()
        Me.Item = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Description = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Btn_Import = New System.Windows.Forms.Button()
        Me.Btn_RejectExit = New System.Windows.Forms.Button()
        Me.LstV_FilePath = New System.Windows.Forms.ListView()
        Me.ColHdr0 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Lab_Notes = New System.Windows.Forms.Label()
        Me.Lab_SeqStyle = New System.Windows.Forms.Label()
        Me.Lab_SeqPorG = New System.Windows.Forms.Label()
        Me.Lab_SeqTitle = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Lab_Bold = New System.Windows.Forms.Label()
        Me.Lab_Regular = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Lab_FileType = New System.Windows.Forms.Label()
        Me.LstV_OpenAeroFigures = New System.Windows.Forms.ListView()
        Me.Figure = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Value = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.FigType = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label99 = New System.Windows.Forms.Label()
        Me.Pan_Left = New System.Windows.Forms.Panel()
        Me.Pbx_OpenAero = New System.Windows.Forms.PictureBox()
        Me.Pbx_Help = New System.Windows.Forms.PictureBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.HdrStrip_1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LstV_Notes = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Pan_Right = New System.Windows.Forms.Panel()
        Me.Lab_TotalK = New System.Windows.Forms.Label()
        Me.HdrStrip_2 = New System.Windows.Forms.Label()
        Me.Pan_Left.SuspendLayout()
        CType(Me.Pbx_OpenAero, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pbx_Help, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pan_Right.SuspendLayout()
        Me.SuspendLayout()
        '
        'Btn_Browse
        '
        Me.Btn_Browse.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_Browse.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Browse.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn_Browse.Location = New System.Drawing.Point(232, 35)
        Me.Btn_Browse.Name = "Btn_Browse"
        Me.Btn_Browse.Size = New System.Drawing.Size(50, 21)
        Me.Btn_Browse.TabIndex = 0
        Me.Btn_Browse.Text = "Browse"
        Me.ToolTip1.SetToolTip(Me.Btn_Browse, "Locate and read an OpenAero file")
        Me.Btn_Browse.UseVisualStyleBackColor = True
        '
        'LstV_OpenAeroData
        '
        Me.LstV_OpenAeroData.AllowDrop = True
        Me.LstV_OpenAeroData.BackColor = System.Drawing.Color.MintCream
        Me.LstV_OpenAeroData.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Item, Me.Description})
        Me.LstV_OpenAeroData.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LstV_OpenAeroData.FullRowSelect = True
        Me.LstV_OpenAeroData.GridLines = True
        Me.LstV_OpenAeroData.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.LstV_OpenAeroData.Location = New System.Drawing.Point(14, 122)
        Me.LstV_OpenAeroData.MultiSelect = False
        Me.LstV_OpenAeroData.Name = "LstV_OpenAeroData"
        Me.LstV_OpenAeroData.Size = New System.Drawing.Size(268, 232)
        Me.LstV_OpenAeroData.TabIndex = 5
        Me.LstV_OpenAeroData.UseCompatibleStateImageBehavior = False
        Me.LstV_OpenAeroData.View = System.Windows.Forms.View.Details
        '
        'Item
        '
        Me.Item.Text = "Stored fields"
        Me.Item.Width = 103
        '
        'Description
        '
        Me.Description.Text = "Description"
        Me.Description.Width = 161
        '
        'Btn_Import
        '
        Me.Btn_Import.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_Import.ForeColor = System.Drawing.Color.DarkBlue
        Me.Btn_Import.Image = CType(resources.GetObject("Btn_Import.Image"), System.Drawing.Image)
        Me.Btn_Import.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Btn_Import.Location = New System.Drawing.Point(13, 431)
        Me.Btn_Import.Name = "Btn_Import"
        Me.Btn_Import.Size = New System.Drawing.Size(104, 24)
        Me.Btn_Import.TabIndex = 209
        Me.Btn_Import.Text = "Import this data"
        Me.Btn_Import.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Btn_Import, "Import this set of K-factor and Superfamily or" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "F/U figure data into the selected DRARATIA sequence")
        Me.Btn_Import.UseVisualStyleBackColor = True
        '
        'Btn_RejectExit
        '
        Me.Btn_RejectExit.ForeColor = System.Drawing.Color.DarkRed
        Me.Btn_RejectExit.Image = CType(resources.GetObject("Btn_RejectExit.Image"), System.Drawing.Image)
        Me.Btn_RejectExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_RejectExit.Location = New System.Drawing.Point(178, 431)
        Me.Btn_RejectExit.Name = "Btn_RejectExit"
        Me.Btn_RejectExit.Size = New System.Drawing.Size(103, 24)
        Me.Btn_RejectExit.TabIndex = 546
        Me.Btn_RejectExit.Text = "Reject and Exit"
        Me.Btn_RejectExit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Btn_RejectExit, "Reject this data" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "and Close the form")
        Me.Btn_RejectExit.UseVisualStyleBackColor = True
        '
        'LstV_FilePath
        '
        Me.LstV_FilePath.BackColor = System.Drawing.Color.MintCream
        Me.LstV_FilePath.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LstV_FilePath.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColHdr0})
        Me.LstV_FilePath.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LstV_FilePath.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LstV_FilePath.GridLines = True
        Me.LstV_FilePath.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.LstV_FilePath.LabelWrap = False
        Me.LstV_FilePath.Location = New System.Drawing.Point(15, 63)
        Me.LstV_FilePath.Name = "LstV_FilePath"
        Me.LstV_FilePath.ShowItemToolTips = True
        Me.LstV_FilePath.Size = New System.Drawing.Size(266, 16)
        Me.LstV_FilePath.TabIndex = 103
        Me.LstV_FilePath.UseCompatibleStateImageBehavior = False
        Me.LstV_FilePath.View = System.Windows.Forms.View.List
        '
        'ColHdr0
        '
        Me.ColHdr0.Width = 430
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(168, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(102, 82)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(179, 12)
        Me.Label1.TabIndex = 104
        Me.Label1.Text = "Move mouse over filename to see full path"
        '
        'Lab_Notes
        '
        Me.Lab_Notes.AutoSize = True
        Me.Lab_Notes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_Notes.ForeColor = System.Drawing.Color.DarkRed
        Me.Lab_Notes.Location = New System.Drawing.Point(17, 363)
        Me.Lab_Notes.Name = "Lab_Notes"
        Me.Lab_Notes.Size = New System.Drawing.Size(183, 13)
        Me.Lab_Notes.TabIndex = 104
        Me.Lab_Notes.Text = "See below and review the figure data"
        '
        'Lab_SeqStyle
        '
        Me.Lab_SeqStyle.AutoSize = True
        Me.Lab_SeqStyle.BackColor = System.Drawing.Color.Transparent
        Me.Lab_SeqStyle.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lab_SeqStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_SeqStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Lab_SeqStyle.Location = New System.Drawing.Point(14, 82)
        Me.Lab_SeqStyle.Name = "Lab_SeqStyle"
        Me.Lab_SeqStyle.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lab_SeqStyle.Size = New System.Drawing.Size(207, 12)
        Me.Lab_SeqStyle.TabIndex = 204
        Me.Lab_SeqStyle.Text = "Sequence type and FP setting - text set in code ..."
        Me.Lab_SeqStyle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lab_SeqPorG
        '
        Me.Lab_SeqPorG.AutoSize = True
        Me.Lab_SeqPorG.BackColor = System.Drawing.Color.Transparent
        Me.Lab_SeqPorG.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lab_SeqPorG.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_SeqPorG.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_SeqPorG.Location = New System.Drawing.Point(13, 38)
        Me.Lab_SeqPorG.Name = "Lab_SeqPorG"
        Me.Lab_SeqPorG.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lab_SeqPorG.Size = New System.Drawing.Size(155, 13)
        Me.Lab_SeqPorG.TabIndex = 204
        Me.Lab_SeqPorG.Text = "Target sequence ... set in code"
        Me.Lab_SeqPorG.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lab_SeqTitle
        '
        Me.Lab_SeqTitle.BackColor = System.Drawing.Color.LemonChiffon
        Me.Lab_SeqTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_SeqTitle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_SeqTitle.Location = New System.Drawing.Point(13, 60)
        Me.Lab_SeqTitle.Name = "Lab_SeqTitle"
        Me.Lab_SeqTitle.Size = New System.Drawing.Size(266, 19)
        Me.Lab_SeqTitle.TabIndex = 104
        Me.Lab_SeqTitle.Text = "Sequence Title - set in code"
        Me.Lab_SeqTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Silver
        Me.Label3.Location = New System.Drawing.Point(12, 59)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(268, 21)
        Me.Label3.TabIndex = 206
        '
        'Lab_Bold
        '
        Me.Lab_Bold.AutoSize = True
        Me.Lab_Bold.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_Bold.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_Bold.Location = New System.Drawing.Point(647, 18)
        Me.Lab_Bold.Name = "Lab_Bold"
        Me.Lab_Bold.Size = New System.Drawing.Size(140, 13)
        Me.Lab_Bold.TabIndex = 104
        Me.Lab_Bold.Text = "This is Bold weight font"
        '
        'Lab_Regular
        '
        Me.Lab_Regular.AutoSize = True
        Me.Lab_Regular.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_Regular.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_Regular.Location = New System.Drawing.Point(647, 34)
        Me.Lab_Regular.Name = "Lab_Regular"
        Me.Lab_Regular.Size = New System.Drawing.Size(127, 13)
        Me.Lab_Regular.TabIndex = 104
        Me.Lab_Regular.Text = "This is regular weight font"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Silver
        Me.Label4.Location = New System.Drawing.Point(14, 59)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(268, 21)
        Me.Label4.TabIndex = 206
        '
        'Lab_FileType
        '
        Me.Lab_FileType.AutoSize = True
        Me.Lab_FileType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_FileType.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_FileType.Location = New System.Drawing.Point(15, 29)
        Me.Lab_FileType.Name = "Lab_FileType"
        Me.Lab_FileType.Size = New System.Drawing.Size(85, 26)
        Me.Lab_FileType.TabIndex = 104
        Me.Lab_FileType.Text = "Name of" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the retrieved file:"
        '
        'LstV_OpenAeroFigures
        '
        Me.LstV_OpenAeroFigures.Activation = System.Windows.Forms.ItemActivation.TwoClick
        Me.LstV_OpenAeroFigures.BackColor = System.Drawing.Color.LemonChiffon
        Me.LstV_OpenAeroFigures.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Figure, Me.Value, Me.FigType})
        Me.LstV_OpenAeroFigures.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LstV_OpenAeroFigures.GridLines = True
        Me.LstV_OpenAeroFigures.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.LstV_OpenAeroFigures.Location = New System.Drawing.Point(13, 103)
        Me.LstV_OpenAeroFigures.MultiSelect = False
        Me.LstV_OpenAeroFigures.Name = "LstV_OpenAeroFigures"
        Me.LstV_OpenAeroFigures.Size = New System.Drawing.Size(268, 300)
        Me.LstV_OpenAeroFigures.TabIndex = 5
        Me.LstV_OpenAeroFigures.UseCompatibleStateImageBehavior = False
        Me.LstV_OpenAeroFigures.View = System.Windows.Forms.View.Details
        '
        'Figure
        '
        Me.Figure.Text = "Figure №"
        '
        'Value
        '
        Me.Value.Text = "K-factor"
        Me.Value.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Value.Width = 55
        '
        'FigType
        '
        Me.FigType.Text = "Figure types"
        Me.FigType.Width = 133
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label99.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label99.Location = New System.Drawing.Point(13, 409)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(75, 13)
        Me.Label99.TabIndex = 207
        Me.Label99.Text = "Sequence K ="
        Me.Label99.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Pan_Left
        '
        Me.Pan_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Pan_Left.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pan_Left.Controls.Add(Me.Label1)
        Me.Pan_Left.Controls.Add(Me.Pbx_OpenAero)
        Me.Pan_Left.Controls.Add(Me.Btn_Browse)
        Me.Pan_Left.Controls.Add(Me.Label5)
        Me.Pan_Left.Controls.Add(Me.HdrStrip_1)
        Me.Pan_Left.Controls.Add(Me.Lab_FileType)
        Me.Pan_Left.Controls.Add(Me.LstV_FilePath)
        Me.Pan_Left.Controls.Add(Me.Label2)
        Me.Pan_Left.Controls.Add(Me.LstV_Notes)
        Me.Pan_Left.Controls.Add(Me.LstV_OpenAeroData)
        Me.Pan_Left.Controls.Add(Me.Lab_Notes)
        Me.Pan_Left.Controls.Add(Me.Label4)
        Me.Pan_Left.Location = New System.Drawing.Point(8, 7)
        Me.Pan_Left.Name = "Pan_Left"
        Me.Pan_Left.Size = New System.Drawing.Size(296, 466)
        Me.Pan_Left.TabIndex = 210
        '
        'Pbx_OpenAero
        '
        Me.Pbx_OpenAero.Image = CType(resources.GetObject("Pbx_OpenAero.Image"), System.Drawing.Image)
        Me.Pbx_OpenAero.Location = New System.Drawing.Point(15, 87)
        Me.Pbx_OpenAero.Name = "Pbx_OpenAero"
        Me.Pbx_OpenAero.Size = New System.Drawing.Size(30, 30)
        Me.Pbx_OpenAero.TabIndex = 581
        Me.Pbx_OpenAero.TabStop = False
        '
        'Pbx_Help
        '
        Me.Pbx_Help.BackgroundImage = CType(resources.GetObject("Pbx_Help.BackgroundImage"), System.Drawing.Image)
        Me.Pbx_Help.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Pbx_Help.Location = New System.Drawing.Point(256, 32)
        Me.Pbx_Help.Name = "Pbx_Help"
        Me.Pbx_Help.Size = New System.Drawing.Size(23, 23)
        Me.Pbx_Help.TabIndex = 580
        Me.Pbx_Help.TabStop = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(49, 90)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(89, 26)
        Me.Label5.TabIndex = 207
        Me.Label5.Text = "Info from" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the OpenAero file"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HdrStrip_1
        '
        Me.HdrStrip_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HdrStrip_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HdrStrip_1.ForeColor = System.Drawing.Color.White
        Me.HdrStrip_1.Location = New System.Drawing.Point(0, 0)
        Me.HdrStrip_1.Name = "HdrStrip_1"
        Me.HdrStrip_1.Size = New System.Drawing.Size(296, 23)
        Me.HdrStrip_1.TabIndex = 545
        Me.HdrStrip_1.Text = "  Retrieve an OpenAero "".seq"" or Aresti "".ctx"" file:"
        Me.HdrStrip_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.MintCream
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(15, 60)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(266, 19)
        Me.Label2.TabIndex = 104
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LstV_Notes
        '
        Me.LstV_Notes.AllowDrop = True
        Me.LstV_Notes.BackColor = System.Drawing.Color.MintCream
        Me.LstV_Notes.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.LstV_Notes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LstV_Notes.FullRowSelect = True
        Me.LstV_Notes.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.LstV_Notes.Location = New System.Drawing.Point(14, 380)
        Me.LstV_Notes.MultiSelect = False
        Me.LstV_Notes.Name = "LstV_Notes"
        Me.LstV_Notes.Size = New System.Drawing.Size(268, 74)
        Me.LstV_Notes.TabIndex = 5
        Me.LstV_Notes.UseCompatibleStateImageBehavior = False
        Me.LstV_Notes.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Stored fields"
        Me.ColumnHeader1.Width = 200
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Description"
        Me.ColumnHeader2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader2.Width = 46
        '
        'Pan_Right
        '
        Me.Pan_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Pan_Right.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pan_Right.Controls.Add(Me.Btn_RejectExit)
        Me.Pan_Right.Controls.Add(Me.Label99)
        Me.Pan_Right.Controls.Add(Me.Pbx_Help)
        Me.Pan_Right.Controls.Add(Me.Lab_TotalK)
        Me.Pan_Right.Controls.Add(Me.Btn_Import)
        Me.Pan_Right.Controls.Add(Me.HdrStrip_2)
        Me.Pan_Right.Controls.Add(Me.Lab_SeqPorG)
        Me.Pan_Right.Controls.Add(Me.Lab_SeqTitle)
        Me.Pan_Right.Controls.Add(Me.Label3)
        Me.Pan_Right.Controls.Add(Me.LstV_OpenAeroFigures)
        Me.Pan_Right.Controls.Add(Me.Lab_SeqStyle)
        Me.Pan_Right.Location = New System.Drawing.Point(310, 7)
        Me.Pan_Right.Name = "Pan_Right"
        Me.Pan_Right.Size = New System.Drawing.Size(293, 466)
        Me.Pan_Right.TabIndex = 211
        '
        'Lab_TotalK
        '
        Me.Lab_TotalK.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_TotalK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_TotalK.Location = New System.Drawing.Point(78, 405)
        Me.Lab_TotalK.Name = "Lab_TotalK"
        Me.Lab_TotalK.Size = New System.Drawing.Size(39, 18)
        Me.Lab_TotalK.TabIndex = 207
        Me.Lab_TotalK.Text = "123"
        Me.Lab_TotalK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'HdrStrip_2
        '
        Me.HdrStrip_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HdrStrip_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HdrStrip_2.ForeColor = System.Drawing.Color.White
        Me.HdrStrip_2.Location = New System.Drawing.Point(0, 0)
        Me.HdrStrip_2.Name = "HdrStrip_2"
        Me.HdrStrip_2.Size = New System.Drawing.Size(293, 23)
        Me.HdrStrip_2.TabIndex = 545
        Me.HdrStrip_2.Text = "  Figure data to import:"
        Me.HdrStrip_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Frm_KpImportOpenAeroVisio
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(611, 481)
        Me.Controls.Add(Me.Pan_Right)
        Me.Controls.Add(Me.Pan_Left)
        Me.Controls.Add(Me.Lab_Regular)
        Me.Controls.Add(Me.Lab_Bold)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_KpImportOpenAeroVisio"
        Me.Text = "    Import a set of sequence data from an OpenAero sequence file or an exported Vi" & _
    "sio Aresti figures file"
        Me.Pan_Left.ResumeLayout(False)
        Me.Pan_Left.PerformLayout()
        CType(Me.Pbx_OpenAero, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pbx_Help, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pan_Right.ResumeLayout(False)
        Me.Pan_Right.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Btn_Browse As System.Windows.Forms.Button
    Friend WithEvents LstV_OpenAeroData As System.Windows.Forms.ListView
    Friend WithEvents Item As System.Windows.Forms.ColumnHeader
    Friend WithEvents Description As System.Windows.Forms.ColumnHeader
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents LstV_FilePath As System.Windows.Forms.ListView
    Friend WithEvents ColHdr0 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Lab_Notes As System.Windows.Forms.Label
    Public WithEvents Lab_SeqStyle As System.Windows.Forms.Label
    Public WithEvents Lab_SeqPorG As System.Windows.Forms.Label
    Friend WithEvents Lab_Bold As System.Windows.Forms.Label
    Friend WithEvents Lab_Regular As System.Windows.Forms.Label
    Friend WithEvents Lab_SeqTitle As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Lab_FileType As System.Windows.Forms.Label
    Friend WithEvents LstV_OpenAeroFigures As System.Windows.Forms.ListView
    Friend WithEvents Figure As System.Windows.Forms.ColumnHeader
    Friend WithEvents FigType As System.Windows.Forms.ColumnHeader
    Friend WithEvents Value As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents Btn_Import As System.Windows.Forms.Button
    Friend WithEvents Pan_Left As System.Windows.Forms.Panel
    Friend WithEvents HdrStrip_1 As System.Windows.Forms.Label
    Friend WithEvents Pan_Right As System.Windows.Forms.Panel
    Friend WithEvents HdrStrip_2 As System.Windows.Forms.Label
    Friend WithEvents Lab_TotalK As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LstV_Notes As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Btn_RejectExit As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Pbx_Help As System.Windows.Forms.PictureBox
    Friend WithEvents Pbx_OpenAero As System.Windows.Forms.PictureBox
End Class
