<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_FileLocations
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_FileLocations))
        Me.Txt_WorkFilesFolder = New System.Windows.Forms.TextBox
        Me.Txt_SupportFilesFolder = New System.Windows.Forms.TextBox
        Me.Txt_SequenceImageFilesFolder = New System.Windows.Forms.TextBox
        Me.Txt_PhotoFilesFolder = New System.Windows.Forms.TextBox
        Me.Txt_ProcessLogFilesFolder = New System.Windows.Forms.TextBox
        Me.Txt_ContestCtfFolder = New System.Windows.Forms.TextBox
        Me.Txt_BackupFilesFolder = New System.Windows.Forms.TextBox
        Me.Rad_SequenceImageFiles = New System.Windows.Forms.RadioButton
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Rad_SupportFiles = New System.Windows.Forms.RadioButton
        Me.Rad_TempFiles = New System.Windows.Forms.RadioButton
        Me.Rad_ProcessLogFiles = New System.Windows.Forms.RadioButton
        Me.Rad_BackupFiles = New System.Windows.Forms.RadioButton
        Me.Rad_PhotoFiles = New System.Windows.Forms.RadioButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Rad_ContestFilesCtf = New System.Windows.Forms.RadioButton
        Me.Txt_NewFolder = New System.Windows.Forms.TextBox
        Me.Btn_Browse = New System.Windows.Forms.Button
        Me.Lab_ThisFolder = New System.Windows.Forms.Label
        Me.Btn_MakeChanges = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Pbx_Help = New System.Windows.Forms.PictureBox
        Me.Btn_SaveClose = New System.Windows.Forms.Button
        Me.Lab_AllDone = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Pan_Locations = New System.Windows.Forms.Panel
        Me.Txt_TempFilesFolder = New System.Windows.Forms.TextBox
        Me.HdrStrip_5 = New System.Windows.Forms.Label
        Me.Rad_ContestFilesCtx = New System.Windows.Forms.RadioButton
        Me.Txt_ContestCtxFolder = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Rad_WorkFiles = New System.Windows.Forms.RadioButton
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.HdrStrip_7 = New System.Windows.Forms.Label
        CType(Me.Pbx_Help, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pan_Locations.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Txt_WorkFilesFolder
        '
        Me.Txt_WorkFilesFolder.BackColor = System.Drawing.Color.Ivory
        Me.Txt_WorkFilesFolder.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_WorkFilesFolder.Location = New System.Drawing.Point(128, 219)
        Me.Txt_WorkFilesFolder.MaxLength = 200
        Me.Txt_WorkFilesFolder.Name = "Txt_WorkFilesFolder"
        Me.Txt_WorkFilesFolder.ReadOnly = True
        Me.Txt_WorkFilesFolder.Size = New System.Drawing.Size(233, 20)
        Me.Txt_WorkFilesFolder.TabIndex = 106
        Me.Txt_WorkFilesFolder.WordWrap = False
        '
        'Txt_SupportFilesFolder
        '
        Me.Txt_SupportFilesFolder.BackColor = System.Drawing.Color.Ivory
        Me.Txt_SupportFilesFolder.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_SupportFilesFolder.Location = New System.Drawing.Point(128, 195)
        Me.Txt_SupportFilesFolder.MaxLength = 200
        Me.Txt_SupportFilesFolder.Name = "Txt_SupportFilesFolder"
        Me.Txt_SupportFilesFolder.ReadOnly = True
        Me.Txt_SupportFilesFolder.Size = New System.Drawing.Size(233, 20)
        Me.Txt_SupportFilesFolder.TabIndex = 106
        Me.Txt_SupportFilesFolder.WordWrap = False
        '
        'Txt_SequenceImageFilesFolder
        '
        Me.Txt_SequenceImageFilesFolder.BackColor = System.Drawing.Color.Ivory
        Me.Txt_SequenceImageFilesFolder.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_SequenceImageFilesFolder.Location = New System.Drawing.Point(128, 171)
        Me.Txt_SequenceImageFilesFolder.MaxLength = 200
        Me.Txt_SequenceImageFilesFolder.Name = "Txt_SequenceImageFilesFolder"
        Me.Txt_SequenceImageFilesFolder.ReadOnly = True
        Me.Txt_SequenceImageFilesFolder.Size = New System.Drawing.Size(233, 20)
        Me.Txt_SequenceImageFilesFolder.TabIndex = 106
        Me.Txt_SequenceImageFilesFolder.WordWrap = False
        '
        'Txt_PhotoFilesFolder
        '
        Me.Txt_PhotoFilesFolder.BackColor = System.Drawing.Color.Ivory
        Me.Txt_PhotoFilesFolder.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_PhotoFilesFolder.Location = New System.Drawing.Point(128, 147)
        Me.Txt_PhotoFilesFolder.MaxLength = 200
        Me.Txt_PhotoFilesFolder.Name = "Txt_PhotoFilesFolder"
        Me.Txt_PhotoFilesFolder.ReadOnly = True
        Me.Txt_PhotoFilesFolder.Size = New System.Drawing.Size(233, 20)
        Me.Txt_PhotoFilesFolder.TabIndex = 106
        Me.Txt_PhotoFilesFolder.WordWrap = False
        '
        'Txt_ProcessLogFilesFolder
        '
        Me.Txt_ProcessLogFilesFolder.BackColor = System.Drawing.Color.Ivory
        Me.Txt_ProcessLogFilesFolder.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_ProcessLogFilesFolder.Location = New System.Drawing.Point(128, 123)
        Me.Txt_ProcessLogFilesFolder.MaxLength = 200
        Me.Txt_ProcessLogFilesFolder.Name = "Txt_ProcessLogFilesFolder"
        Me.Txt_ProcessLogFilesFolder.ReadOnly = True
        Me.Txt_ProcessLogFilesFolder.Size = New System.Drawing.Size(233, 20)
        Me.Txt_ProcessLogFilesFolder.TabIndex = 106
        Me.Txt_ProcessLogFilesFolder.WordWrap = False
        '
        'Txt_ContestCtfFolder
        '
        Me.Txt_ContestCtfFolder.BackColor = System.Drawing.Color.Ivory
        Me.Txt_ContestCtfFolder.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_ContestCtfFolder.Location = New System.Drawing.Point(128, 75)
        Me.Txt_ContestCtfFolder.MaxLength = 200
        Me.Txt_ContestCtfFolder.Name = "Txt_ContestCtfFolder"
        Me.Txt_ContestCtfFolder.ReadOnly = True
        Me.Txt_ContestCtfFolder.Size = New System.Drawing.Size(233, 20)
        Me.Txt_ContestCtfFolder.TabIndex = 106
        Me.Txt_ContestCtfFolder.WordWrap = False
        '
        'Txt_BackupFilesFolder
        '
        Me.Txt_BackupFilesFolder.BackColor = System.Drawing.Color.Ivory
        Me.Txt_BackupFilesFolder.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_BackupFilesFolder.Location = New System.Drawing.Point(128, 51)
        Me.Txt_BackupFilesFolder.MaxLength = 200
        Me.Txt_BackupFilesFolder.Name = "Txt_BackupFilesFolder"
        Me.Txt_BackupFilesFolder.ReadOnly = True
        Me.Txt_BackupFilesFolder.Size = New System.Drawing.Size(233, 20)
        Me.Txt_BackupFilesFolder.TabIndex = 106
        Me.Txt_BackupFilesFolder.WordWrap = False
        '
        'Rad_SequenceImageFiles
        '
        Me.Rad_SequenceImageFiles.AutoSize = True
        Me.Rad_SequenceImageFiles.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rad_SequenceImageFiles.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Rad_SequenceImageFiles.Location = New System.Drawing.Point(11, 174)
        Me.Rad_SequenceImageFiles.Name = "Rad_SequenceImageFiles"
        Me.Rad_SequenceImageFiles.Size = New System.Drawing.Size(113, 17)
        Me.Rad_SequenceImageFiles.TabIndex = 133
        Me.Rad_SequenceImageFiles.TabStop = True
        Me.Rad_SequenceImageFiles.Text = "Sequence images:"
        Me.Rad_SequenceImageFiles.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(366, 176)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(32, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "*.png"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(366, 80)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(83, 13)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "*.ctf DRARATIA v2-4"
        '
        'Rad_SupportFiles
        '
        Me.Rad_SupportFiles.AutoSize = True
        Me.Rad_SupportFiles.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rad_SupportFiles.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Rad_SupportFiles.Location = New System.Drawing.Point(11, 198)
        Me.Rad_SupportFiles.Name = "Rad_SupportFiles"
        Me.Rad_SupportFiles.Size = New System.Drawing.Size(86, 17)
        Me.Rad_SupportFiles.TabIndex = 119
        Me.Rad_SupportFiles.TabStop = True
        Me.Rad_SupportFiles.Text = "Support files:"
        Me.Rad_SupportFiles.UseVisualStyleBackColor = True
        '
        'Rad_TempFiles
        '
        Me.Rad_TempFiles.AutoSize = True
        Me.Rad_TempFiles.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rad_TempFiles.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Rad_TempFiles.Location = New System.Drawing.Point(11, 244)
        Me.Rad_TempFiles.Name = "Rad_TempFiles"
        Me.Rad_TempFiles.Size = New System.Drawing.Size(99, 17)
        Me.Rad_TempFiles.TabIndex = 119
        Me.Rad_TempFiles.TabStop = True
        Me.Rad_TempFiles.Text = "Temporary files:"
        Me.Rad_TempFiles.UseVisualStyleBackColor = True
        '
        'Rad_ProcessLogFiles
        '
        Me.Rad_ProcessLogFiles.AutoSize = True
        Me.Rad_ProcessLogFiles.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rad_ProcessLogFiles.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Rad_ProcessLogFiles.Location = New System.Drawing.Point(11, 126)
        Me.Rad_ProcessLogFiles.Name = "Rad_ProcessLogFiles"
        Me.Rad_ProcessLogFiles.Size = New System.Drawing.Size(102, 17)
        Me.Rad_ProcessLogFiles.TabIndex = 119
        Me.Rad_ProcessLogFiles.TabStop = True
        Me.Rad_ProcessLogFiles.Text = "Processing logs:"
        Me.Rad_ProcessLogFiles.UseVisualStyleBackColor = True
        '
        'Rad_BackupFiles
        '
        Me.Rad_BackupFiles.AutoSize = True
        Me.Rad_BackupFiles.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rad_BackupFiles.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Rad_BackupFiles.Location = New System.Drawing.Point(10, 54)
        Me.Rad_BackupFiles.Name = "Rad_BackupFiles"
        Me.Rad_BackupFiles.Size = New System.Drawing.Size(86, 17)
        Me.Rad_BackupFiles.TabIndex = 119
        Me.Rad_BackupFiles.TabStop = True
        Me.Rad_BackupFiles.Text = "Backup files:"
        Me.Rad_BackupFiles.UseVisualStyleBackColor = True
        '
        'Rad_PhotoFiles
        '
        Me.Rad_PhotoFiles.AutoSize = True
        Me.Rad_PhotoFiles.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rad_PhotoFiles.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Rad_PhotoFiles.Location = New System.Drawing.Point(11, 150)
        Me.Rad_PhotoFiles.Name = "Rad_PhotoFiles"
        Me.Rad_PhotoFiles.Size = New System.Drawing.Size(104, 17)
        Me.Rad_PhotoFiles.TabIndex = 119
        Me.Rad_PhotoFiles.TabStop = True
        Me.Rad_PhotoFiles.Text = "Photograph files:"
        Me.Rad_PhotoFiles.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(367, 200)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(52, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "*.ctx, .xml"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(366, 246)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(41, 13)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "various"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(366, 128)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(25, 13)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "*.txt"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(366, 152)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(28, 13)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "*.jpg"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(130, 32)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(84, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Folder locations:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(366, 32)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(54, 13)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "File types:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(366, 56)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(28, 13)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "*.ctx"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(8, 32)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(89, 13)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "DRARATIA folders for:"
        '
        'Rad_ContestFilesCtf
        '
        Me.Rad_ContestFilesCtf.AutoSize = True
        Me.Rad_ContestFilesCtf.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rad_ContestFilesCtf.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Rad_ContestFilesCtf.Location = New System.Drawing.Point(11, 78)
        Me.Rad_ContestFilesCtf.Name = "Rad_ContestFilesCtf"
        Me.Rad_ContestFilesCtf.Size = New System.Drawing.Size(103, 17)
        Me.Rad_ContestFilesCtf.TabIndex = 119
        Me.Rad_ContestFilesCtf.TabStop = True
        Me.Rad_ContestFilesCtf.Text = "Old contest files:"
        Me.Rad_ContestFilesCtf.UseVisualStyleBackColor = True
        '
        'Txt_NewFolder
        '
        Me.Txt_NewFolder.BackColor = System.Drawing.Color.Ivory
        Me.Txt_NewFolder.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_NewFolder.ForeColor = System.Drawing.Color.Maroon
        Me.Txt_NewFolder.Location = New System.Drawing.Point(65, 53)
        Me.Txt_NewFolder.Name = "Txt_NewFolder"
        Me.Txt_NewFolder.ReadOnly = True
        Me.Txt_NewFolder.Size = New System.Drawing.Size(305, 20)
        Me.Txt_NewFolder.TabIndex = 1
        '
        'Btn_Browse
        '
        Me.Btn_Browse.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_Browse.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Browse.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn_Browse.Location = New System.Drawing.Point(8, 52)
        Me.Btn_Browse.Name = "Btn_Browse"
        Me.Btn_Browse.Size = New System.Drawing.Size(53, 21)
        Me.Btn_Browse.TabIndex = 4
        Me.Btn_Browse.Text = "Browse"
        Me.ToolTip1.SetToolTip(Me.Btn_Browse, "Search for an alternative folder location")
        Me.Btn_Browse.UseVisualStyleBackColor = True
        '
        'Lab_ThisFolder
        '
        Me.Lab_ThisFolder.AutoSize = True
        Me.Lab_ThisFolder.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_ThisFolder.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_ThisFolder.Location = New System.Drawing.Point(8, 34)
        Me.Lab_ThisFolder.Name = "Lab_ThisFolder"
        Me.Lab_ThisFolder.Size = New System.Drawing.Size(155, 13)
        Me.Lab_ThisFolder.TabIndex = 0
        Me.Lab_ThisFolder.Text = "Specify the new folder location:"
        '
        'Btn_MakeChanges
        '
        Me.Btn_MakeChanges.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_MakeChanges.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_MakeChanges.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn_MakeChanges.Image = CType(resources.GetObject("Btn_MakeChanges.Image"), System.Drawing.Image)
        Me.Btn_MakeChanges.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Btn_MakeChanges.Location = New System.Drawing.Point(378, 32)
        Me.Btn_MakeChanges.Name = "Btn_MakeChanges"
        Me.Btn_MakeChanges.Size = New System.Drawing.Size(70, 42)
        Me.Btn_MakeChanges.TabIndex = 8
        Me.Btn_MakeChanges.Text = "   Make" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the change"
        Me.ToolTip1.SetToolTip(Me.Btn_MakeChanges, "Change the folder(s) to the new settings and exit to the main form")
        Me.Btn_MakeChanges.UseVisualStyleBackColor = True
        '
        'Pbx_Help
        '
        Me.Pbx_Help.Image = CType(resources.GetObject("Pbx_Help.Image"), System.Drawing.Image)
        Me.Pbx_Help.Location = New System.Drawing.Point(449, 389)
        Me.Pbx_Help.Name = "Pbx_Help"
        Me.Pbx_Help.Size = New System.Drawing.Size(23, 23)
        Me.Pbx_Help.TabIndex = 582
        Me.Pbx_Help.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Pbx_Help, "Get some Help for this form")
        '
        'Btn_SaveClose
        '
        Me.Btn_SaveClose.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn_SaveClose.Image = CType(resources.GetObject("Btn_SaveClose.Image"), System.Drawing.Image)
        Me.Btn_SaveClose.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_SaveClose.Location = New System.Drawing.Point(10, 389)
        Me.Btn_SaveClose.Name = "Btn_SaveClose"
        Me.Btn_SaveClose.Size = New System.Drawing.Size(104, 23)
        Me.Btn_SaveClose.TabIndex = 583
        Me.Btn_SaveClose.Text = "Close the Form"
        Me.Btn_SaveClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Btn_SaveClose, "Save any changes" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "and close the form")
        Me.Btn_SaveClose.UseVisualStyleBackColor = True
        '
        'Lab_AllDone
        '
        Me.Lab_AllDone.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Lab_AllDone.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_AllDone.ForeColor = System.Drawing.Color.DarkGreen
        Me.Lab_AllDone.Location = New System.Drawing.Point(273, 34)
        Me.Lab_AllDone.Name = "Lab_AllDone"
        Me.Lab_AllDone.Size = New System.Drawing.Size(95, 13)
        Me.Lab_AllDone.TabIndex = 103
        Me.Lab_AllDone.Text = "99 files moved"
        Me.Lab_AllDone.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(122, 387)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(327, 27)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Note that unused/empty folders are not deleted and no sub-folders will be moved du" & _
            "ring processing of the default folder locations."
        '
        'Pan_Locations
        '
        Me.Pan_Locations.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Pan_Locations.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pan_Locations.Controls.Add(Me.Txt_TempFilesFolder)
        Me.Pan_Locations.Controls.Add(Me.Txt_WorkFilesFolder)
        Me.Pan_Locations.Controls.Add(Me.HdrStrip_5)
        Me.Pan_Locations.Controls.Add(Me.Txt_SupportFilesFolder)
        Me.Pan_Locations.Controls.Add(Me.Label14)
        Me.Pan_Locations.Controls.Add(Me.Rad_TempFiles)
        Me.Pan_Locations.Controls.Add(Me.Label19)
        Me.Pan_Locations.Controls.Add(Me.Txt_SequenceImageFilesFolder)
        Me.Pan_Locations.Controls.Add(Me.Rad_ContestFilesCtx)
        Me.Pan_Locations.Controls.Add(Me.Rad_ContestFilesCtf)
        Me.Pan_Locations.Controls.Add(Me.Txt_PhotoFilesFolder)
        Me.Pan_Locations.Controls.Add(Me.Label12)
        Me.Pan_Locations.Controls.Add(Me.Txt_ProcessLogFilesFolder)
        Me.Pan_Locations.Controls.Add(Me.Txt_ContestCtxFolder)
        Me.Pan_Locations.Controls.Add(Me.Label6)
        Me.Pan_Locations.Controls.Add(Me.Txt_ContestCtfFolder)
        Me.Pan_Locations.Controls.Add(Me.Label3)
        Me.Pan_Locations.Controls.Add(Me.Txt_BackupFilesFolder)
        Me.Pan_Locations.Controls.Add(Me.Label16)
        Me.Pan_Locations.Controls.Add(Me.Rad_SequenceImageFiles)
        Me.Pan_Locations.Controls.Add(Me.Label17)
        Me.Pan_Locations.Controls.Add(Me.Label5)
        Me.Pan_Locations.Controls.Add(Me.Label4)
        Me.Pan_Locations.Controls.Add(Me.Label7)
        Me.Pan_Locations.Controls.Add(Me.Label18)
        Me.Pan_Locations.Controls.Add(Me.Label1)
        Me.Pan_Locations.Controls.Add(Me.Rad_SupportFiles)
        Me.Pan_Locations.Controls.Add(Me.Rad_WorkFiles)
        Me.Pan_Locations.Controls.Add(Me.Rad_PhotoFiles)
        Me.Pan_Locations.Controls.Add(Me.Rad_BackupFiles)
        Me.Pan_Locations.Controls.Add(Me.Rad_ProcessLogFiles)
        Me.Pan_Locations.Location = New System.Drawing.Point(10, 9)
        Me.Pan_Locations.Name = "Pan_Locations"
        Me.Pan_Locations.Size = New System.Drawing.Size(461, 275)
        Me.Pan_Locations.TabIndex = 106
        '
        'Txt_TempFilesFolder
        '
        Me.Txt_TempFilesFolder.BackColor = System.Drawing.Color.Ivory
        Me.Txt_TempFilesFolder.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_TempFilesFolder.Location = New System.Drawing.Point(128, 243)
        Me.Txt_TempFilesFolder.MaxLength = 200
        Me.Txt_TempFilesFolder.Name = "Txt_TempFilesFolder"
        Me.Txt_TempFilesFolder.ReadOnly = True
        Me.Txt_TempFilesFolder.Size = New System.Drawing.Size(233, 20)
        Me.Txt_TempFilesFolder.TabIndex = 106
        Me.Txt_TempFilesFolder.WordWrap = False
        '
        'HdrStrip_5
        '
        Me.HdrStrip_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HdrStrip_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HdrStrip_5.ForeColor = System.Drawing.Color.White
        Me.HdrStrip_5.Location = New System.Drawing.Point(0, 0)
        Me.HdrStrip_5.Name = "HdrStrip_5"
        Me.HdrStrip_5.Size = New System.Drawing.Size(460, 23)
        Me.HdrStrip_5.TabIndex = 0
        Me.HdrStrip_5.Text = "  These are the current DRARATIA designated working folder locations: "
        Me.HdrStrip_5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Rad_ContestFilesCtx
        '
        Me.Rad_ContestFilesCtx.AutoSize = True
        Me.Rad_ContestFilesCtx.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rad_ContestFilesCtx.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Rad_ContestFilesCtx.Location = New System.Drawing.Point(11, 102)
        Me.Rad_ContestFilesCtx.Name = "Rad_ContestFilesCtx"
        Me.Rad_ContestFilesCtx.Size = New System.Drawing.Size(109, 17)
        Me.Rad_ContestFilesCtx.TabIndex = 119
        Me.Rad_ContestFilesCtx.TabStop = True
        Me.Rad_ContestFilesCtx.Text = "New contest files:"
        Me.Rad_ContestFilesCtx.UseVisualStyleBackColor = True
        '
        'Txt_ContestCtxFolder
        '
        Me.Txt_ContestCtxFolder.BackColor = System.Drawing.Color.Ivory
        Me.Txt_ContestCtxFolder.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_ContestCtxFolder.Location = New System.Drawing.Point(128, 99)
        Me.Txt_ContestCtxFolder.MaxLength = 200
        Me.Txt_ContestCtxFolder.Name = "Txt_ContestCtxFolder"
        Me.Txt_ContestCtxFolder.ReadOnly = True
        Me.Txt_ContestCtxFolder.Size = New System.Drawing.Size(233, 20)
        Me.Txt_ContestCtxFolder.TabIndex = 106
        Me.Txt_ContestCtxFolder.WordWrap = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(366, 224)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(75, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "*.csv, .xml, .txt"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(367, 104)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(76, 13)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "*.ctx DRARATIA v5"
        '
        'Rad_WorkFiles
        '
        Me.Rad_WorkFiles.AutoSize = True
        Me.Rad_WorkFiles.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rad_WorkFiles.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Rad_WorkFiles.Location = New System.Drawing.Point(11, 222)
        Me.Rad_WorkFiles.Name = "Rad_WorkFiles"
        Me.Rad_WorkFiles.Size = New System.Drawing.Size(75, 17)
        Me.Rad_WorkFiles.TabIndex = 119
        Me.Rad_WorkFiles.TabStop = True
        Me.Rad_WorkFiles.Text = "Work files:"
        Me.Rad_WorkFiles.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Btn_MakeChanges)
        Me.Panel2.Controls.Add(Me.Btn_Browse)
        Me.Panel2.Controls.Add(Me.Txt_NewFolder)
        Me.Panel2.Controls.Add(Me.HdrStrip_7)
        Me.Panel2.Controls.Add(Me.Lab_AllDone)
        Me.Panel2.Controls.Add(Me.Lab_ThisFolder)
        Me.Panel2.Location = New System.Drawing.Point(10, 290)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(461, 91)
        Me.Panel2.TabIndex = 107
        '
        'HdrStrip_7
        '
        Me.HdrStrip_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HdrStrip_7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HdrStrip_7.ForeColor = System.Drawing.Color.White
        Me.HdrStrip_7.Location = New System.Drawing.Point(0, 0)
        Me.HdrStrip_7.Name = "HdrStrip_7"
        Me.HdrStrip_7.Size = New System.Drawing.Size(460, 23)
        Me.HdrStrip_7.TabIndex = 0
        Me.HdrStrip_7.Text = "  Change this folder location to: "
        Me.HdrStrip_7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Frm_FileLocations
        '
        Me.AcceptButton = Me.Btn_MakeChanges
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(483, 420)
        Me.Controls.Add(Me.Btn_SaveClose)
        Me.Controls.Add(Me.Pbx_Help)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Pan_Locations)
        Me.Controls.Add(Me.Label2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_FileLocations"
        Me.Text = "   DRARATIA folder and file locations manager"
        CType(Me.Pbx_Help, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pan_Locations.ResumeLayout(False)
        Me.Pan_Locations.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Btn_MakeChanges As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Lab_AllDone As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Txt_NewFolder As System.Windows.Forms.TextBox
    Friend WithEvents Btn_Browse As System.Windows.Forms.Button
    Friend WithEvents Lab_ThisFolder As System.Windows.Forms.Label
    Friend WithEvents Rad_BackupFiles As System.Windows.Forms.RadioButton
    Friend WithEvents Rad_TempFiles As System.Windows.Forms.RadioButton
    Friend WithEvents Rad_PhotoFiles As System.Windows.Forms.RadioButton
    Friend WithEvents Rad_ProcessLogFiles As System.Windows.Forms.RadioButton
    Friend WithEvents Rad_ContestFilesCtf As System.Windows.Forms.RadioButton
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Rad_SupportFiles As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Rad_SequenceImageFiles As System.Windows.Forms.RadioButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Txt_WorkFilesFolder As System.Windows.Forms.TextBox
    Friend WithEvents Txt_SupportFilesFolder As System.Windows.Forms.TextBox
    Friend WithEvents Txt_SequenceImageFilesFolder As System.Windows.Forms.TextBox
    Friend WithEvents Txt_PhotoFilesFolder As System.Windows.Forms.TextBox
    Friend WithEvents Txt_ProcessLogFilesFolder As System.Windows.Forms.TextBox
    Friend WithEvents Txt_ContestCtfFolder As System.Windows.Forms.TextBox
    Friend WithEvents Txt_BackupFilesFolder As System.Windows.Forms.TextBox
    Friend WithEvents Pan_Locations As System.Windows.Forms.Panel
    Friend WithEvents HdrStrip_5 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents HdrStrip_7 As System.Windows.Forms.Label
    Friend WithEvents Pbx_Help As System.Windows.Forms.PictureBox
    Friend WithEvents Txt_TempFilesFolder As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Rad_WorkFiles As System.Windows.Forms.RadioButton
    Friend WithEvents Rad_ContestFilesCtx As System.Windows.Forms.RadioButton
    Friend WithEvents Txt_ContestCtxFolder As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Btn_SaveClose As System.Windows.Forms.Button
End Class
