<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_PilotImportCSV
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_PilotImportCSV))
        Me.Pan_Translations = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Combo_Dat11 = New System.Windows.Forms.ComboBox()
        Me.Combo_Dat10 = New System.Windows.Forms.ComboBox()
        Me.Combo_Dat04 = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Combo_Dat09 = New System.Windows.Forms.ComboBox()
        Me.Lab_ChapterOrLicence = New System.Windows.Forms.Label()
        Me.Btn_GetData = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.HdrStrip_8 = New System.Windows.Forms.Label()
        Me.Lab04 = New System.Windows.Forms.Label()
        Me.Lab06 = New System.Windows.Forms.Label()
        Me.Lab02 = New System.Windows.Forms.Label()
        Me.Lab_Lev12 = New System.Windows.Forms.Label()
        Me.Lab_Lev06 = New System.Windows.Forms.Label()
        Me.Lab_Lev10 = New System.Windows.Forms.Label()
        Me.Lab_Lev04 = New System.Windows.Forms.Label()
        Me.Lab_Lev08 = New System.Windows.Forms.Label()
        Me.Lab_Lev02 = New System.Windows.Forms.Label()
        Me.Lab_Lev11 = New System.Windows.Forms.Label()
        Me.Lab_Lev05 = New System.Windows.Forms.Label()
        Me.Lab_Lev09 = New System.Windows.Forms.Label()
        Me.Lab_Lev03 = New System.Windows.Forms.Label()
        Me.Lab_Lev07 = New System.Windows.Forms.Label()
        Me.Lab_Lev01 = New System.Windows.Forms.Label()
        Me.Lab07 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Lab03 = New System.Windows.Forms.Label()
        Me.Lab05 = New System.Windows.Forms.Label()
        Me.Combo_Lev09 = New System.Windows.Forms.ComboBox()
        Me.Lab01 = New System.Windows.Forms.Label()
        Me.Combo_Lev03 = New System.Windows.Forms.ComboBox()
        Me.Combo_Lev11 = New System.Windows.Forms.ComboBox()
        Me.Combo_Dat05 = New System.Windows.Forms.ComboBox()
        Me.Combo_Lev05 = New System.Windows.Forms.ComboBox()
        Me.Combo_Lev07 = New System.Windows.Forms.ComboBox()
        Me.Combo_Dat07 = New System.Windows.Forms.ComboBox()
        Me.Combo_Lev12 = New System.Windows.Forms.ComboBox()
        Me.Combo_Lev01 = New System.Windows.Forms.ComboBox()
        Me.Combo_Lev06 = New System.Windows.Forms.ComboBox()
        Me.Combo_Lev08 = New System.Windows.Forms.ComboBox()
        Me.Combo_Dat02 = New System.Windows.Forms.ComboBox()
        Me.Combo_Lev02 = New System.Windows.Forms.ComboBox()
        Me.Combo_Lev10 = New System.Windows.Forms.ComboBox()
        Me.Combo_Dat08 = New System.Windows.Forms.ComboBox()
        Me.Combo_Lev04 = New System.Windows.Forms.ComboBox()
        Me.Combo_Dat03 = New System.Windows.Forms.ComboBox()
        Me.Combo_Dat06 = New System.Windows.Forms.ComboBox()
        Me.Combo_Dat01 = New System.Windows.Forms.ComboBox()
        Me.Btn_Import = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Btn_Clear = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LstV_PilotList = New System.Windows.Forms.ListView()
        Me.PilotFirst = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.PilotLast = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Gender = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Junior = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Rookie = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.NAT = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Level = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.AcReg = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.AcType = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Member = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Chapter = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Btn_ReviewSettings = New System.Windows.Forms.Button()
        Me.Pan_SetDelimiter = New System.Windows.Forms.Panel()
        Me.Btn_SetDelimiter = New System.Windows.Forms.Button()
        Me.Rad_SemiColon = New System.Windows.Forms.RadioButton()
        Me.Rad_Tab = New System.Windows.Forms.RadioButton()
        Me.Rad_Comma = New System.Windows.Forms.RadioButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Pan_SetCombos = New System.Windows.Forms.Panel()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Pbx2 = New System.Windows.Forms.PictureBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Btn_SelectAll = New System.Windows.Forms.Button()
        Me.Timer_SelectPause = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Pan_Translations.SuspendLayout()
        Me.Pan_SetDelimiter.SuspendLayout()
        Me.Pan_SetCombos.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pbx2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Pan_Translations
        '
        Me.Pan_Translations.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Pan_Translations.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pan_Translations.Controls.Add(Me.Label10)
        Me.Pan_Translations.Controls.Add(Me.Label7)
        Me.Pan_Translations.Controls.Add(Me.Combo_Dat11)
        Me.Pan_Translations.Controls.Add(Me.Combo_Dat10)
        Me.Pan_Translations.Controls.Add(Me.Combo_Dat04)
        Me.Pan_Translations.Controls.Add(Me.Label13)
        Me.Pan_Translations.Controls.Add(Me.Combo_Dat09)
        Me.Pan_Translations.Controls.Add(Me.Lab_ChapterOrLicence)
        Me.Pan_Translations.Controls.Add(Me.Btn_GetData)
        Me.Pan_Translations.Controls.Add(Me.Label9)
        Me.Pan_Translations.Controls.Add(Me.Label6)
        Me.Pan_Translations.Controls.Add(Me.Label5)
        Me.Pan_Translations.Controls.Add(Me.Label39)
        Me.Pan_Translations.Controls.Add(Me.Label34)
        Me.Pan_Translations.Controls.Add(Me.Label38)
        Me.Pan_Translations.Controls.Add(Me.Label35)
        Me.Pan_Translations.Controls.Add(Me.Label37)
        Me.Pan_Translations.Controls.Add(Me.Label36)
        Me.Pan_Translations.Controls.Add(Me.Label33)
        Me.Pan_Translations.Controls.Add(Me.Label32)
        Me.Pan_Translations.Controls.Add(Me.Label31)
        Me.Pan_Translations.Controls.Add(Me.Label30)
        Me.Pan_Translations.Controls.Add(Me.Label29)
        Me.Pan_Translations.Controls.Add(Me.Label28)
        Me.Pan_Translations.Controls.Add(Me.HdrStrip_8)
        Me.Pan_Translations.Controls.Add(Me.Lab04)
        Me.Pan_Translations.Controls.Add(Me.Lab06)
        Me.Pan_Translations.Controls.Add(Me.Lab02)
        Me.Pan_Translations.Controls.Add(Me.Lab_Lev12)
        Me.Pan_Translations.Controls.Add(Me.Lab_Lev06)
        Me.Pan_Translations.Controls.Add(Me.Lab_Lev10)
        Me.Pan_Translations.Controls.Add(Me.Lab_Lev04)
        Me.Pan_Translations.Controls.Add(Me.Lab_Lev08)
        Me.Pan_Translations.Controls.Add(Me.Lab_Lev02)
        Me.Pan_Translations.Controls.Add(Me.Lab_Lev11)
        Me.Pan_Translations.Controls.Add(Me.Lab_Lev05)
        Me.Pan_Translations.Controls.Add(Me.Lab_Lev09)
        Me.Pan_Translations.Controls.Add(Me.Lab_Lev03)
        Me.Pan_Translations.Controls.Add(Me.Lab_Lev07)
        Me.Pan_Translations.Controls.Add(Me.Lab_Lev01)
        Me.Pan_Translations.Controls.Add(Me.Lab07)
        Me.Pan_Translations.Controls.Add(Me.Label16)
        Me.Pan_Translations.Controls.Add(Me.Lab03)
        Me.Pan_Translations.Controls.Add(Me.Lab05)
        Me.Pan_Translations.Controls.Add(Me.Combo_Lev09)
        Me.Pan_Translations.Controls.Add(Me.Lab01)
        Me.Pan_Translations.Controls.Add(Me.Combo_Lev03)
        Me.Pan_Translations.Controls.Add(Me.Combo_Lev11)
        Me.Pan_Translations.Controls.Add(Me.Combo_Dat05)
        Me.Pan_Translations.Controls.Add(Me.Combo_Lev05)
        Me.Pan_Translations.Controls.Add(Me.Combo_Lev07)
        Me.Pan_Translations.Controls.Add(Me.Combo_Dat07)
        Me.Pan_Translations.Controls.Add(Me.Combo_Lev12)
        Me.Pan_Translations.Controls.Add(Me.Combo_Lev01)
        Me.Pan_Translations.Controls.Add(Me.Combo_Lev06)
        Me.Pan_Translations.Controls.Add(Me.Combo_Lev08)
        Me.Pan_Translations.Controls.Add(Me.Combo_Dat02)
        Me.Pan_Translations.Controls.Add(Me.Combo_Lev02)
        Me.Pan_Translations.Controls.Add(Me.Combo_Lev10)
        Me.Pan_Translations.Controls.Add(Me.Combo_Dat08)
        Me.Pan_Translations.Controls.Add(Me.Combo_Lev04)
        Me.Pan_Translations.Controls.Add(Me.Combo_Dat03)
        Me.Pan_Translations.Controls.Add(Me.Combo_Dat06)
        Me.Pan_Translations.Controls.Add(Me.Combo_Dat01)
        Me.Pan_Translations.Location = New System.Drawing.Point(740, 8)
        Me.Pan_Translations.Name = "Pan_Translations"
        Me.Pan_Translations.Size = New System.Drawing.Size(418, 382)
        Me.Pan_Translations.TabIndex = 213
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label10.Location = New System.Drawing.Point(15, 157)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(41, 13)
        Me.Label10.TabIndex = 599
        Me.Label10.Text = "Rookie"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label7.Location = New System.Drawing.Point(15, 132)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(35, 13)
        Me.Label7.TabIndex = 599
        Me.Label7.Text = "Junior"
        '
        'Combo_Dat11
        '
        Me.Combo_Dat11.BackColor = System.Drawing.Color.Honeydew
        Me.Combo_Dat11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Combo_Dat11.DropDownHeight = 197
        Me.Combo_Dat11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_Dat11.DropDownWidth = 130
        Me.Combo_Dat11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Combo_Dat11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo_Dat11.IntegralHeight = False
        Me.Combo_Dat11.ItemHeight = 13
        Me.Combo_Dat11.Location = New System.Drawing.Point(104, 153)
        Me.Combo_Dat11.Name = "Combo_Dat11"
        Me.Combo_Dat11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Combo_Dat11.Size = New System.Drawing.Size(112, 21)
        Me.Combo_Dat11.TabIndex = 598
        '
        'Combo_Dat10
        '
        Me.Combo_Dat10.BackColor = System.Drawing.Color.Honeydew
        Me.Combo_Dat10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Combo_Dat10.DropDownHeight = 197
        Me.Combo_Dat10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_Dat10.DropDownWidth = 130
        Me.Combo_Dat10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Combo_Dat10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo_Dat10.IntegralHeight = False
        Me.Combo_Dat10.ItemHeight = 13
        Me.Combo_Dat10.Location = New System.Drawing.Point(104, 128)
        Me.Combo_Dat10.Name = "Combo_Dat10"
        Me.Combo_Dat10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Combo_Dat10.Size = New System.Drawing.Size(112, 21)
        Me.Combo_Dat10.TabIndex = 598
        '
        'Combo_Dat04
        '
        Me.Combo_Dat04.BackColor = System.Drawing.Color.Honeydew
        Me.Combo_Dat04.Cursor = System.Windows.Forms.Cursors.Default
        Me.Combo_Dat04.DropDownHeight = 197
        Me.Combo_Dat04.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_Dat04.DropDownWidth = 130
        Me.Combo_Dat04.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Combo_Dat04.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo_Dat04.IntegralHeight = False
        Me.Combo_Dat04.ItemHeight = 13
        Me.Combo_Dat04.Location = New System.Drawing.Point(104, 178)
        Me.Combo_Dat04.Name = "Combo_Dat04"
        Me.Combo_Dat04.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Combo_Dat04.Size = New System.Drawing.Size(112, 21)
        Me.Combo_Dat04.TabIndex = 597
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(59, 306)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(13, 13)
        Me.Label13.TabIndex = 580
        Me.Label13.Text = "§"
        '
        'Combo_Dat09
        '
        Me.Combo_Dat09.BackColor = System.Drawing.Color.Honeydew
        Me.Combo_Dat09.Cursor = System.Windows.Forms.Cursors.Default
        Me.Combo_Dat09.DropDownHeight = 197
        Me.Combo_Dat09.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_Dat09.DropDownWidth = 130
        Me.Combo_Dat09.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Combo_Dat09.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo_Dat09.IntegralHeight = False
        Me.Combo_Dat09.ItemHeight = 13
        Me.Combo_Dat09.Location = New System.Drawing.Point(104, 303)
        Me.Combo_Dat09.Name = "Combo_Dat09"
        Me.Combo_Dat09.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Combo_Dat09.Size = New System.Drawing.Size(112, 21)
        Me.Combo_Dat09.TabIndex = 573
        '
        'Lab_ChapterOrLicence
        '
        Me.Lab_ChapterOrLicence.AutoSize = True
        Me.Lab_ChapterOrLicence.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_ChapterOrLicence.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_ChapterOrLicence.Location = New System.Drawing.Point(15, 306)
        Me.Lab_ChapterOrLicence.Name = "Lab_ChapterOrLicence"
        Me.Lab_ChapterOrLicence.Size = New System.Drawing.Size(44, 13)
        Me.Lab_ChapterOrLicence.TabIndex = 580
        Me.Lab_ChapterOrLicence.Text = "Chapter"
        '
        'Btn_GetData
        '
        Me.Btn_GetData.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Btn_GetData.ForeColor = System.Drawing.Color.DarkRed
        Me.Btn_GetData.Location = New System.Drawing.Point(18, 332)
        Me.Btn_GetData.Name = "Btn_GetData"
        Me.Btn_GetData.Size = New System.Drawing.Size(209, 40)
        Me.Btn_GetData.TabIndex = 590
        Me.Btn_GetData.Text = "When settings are complete, read the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "selected CSV file d" & _
    "ata into the table"
        Me.Btn_GetData.UseVisualStyleBackColor = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label9.Location = New System.Drawing.Point(251, 34)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(28, 13)
        Me.Label9.TabIndex = 580
        Me.Label9.Text = "ABC"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label6.Location = New System.Drawing.Point(299, 34)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(78, 13)
        Me.Label6.TabIndex = 580
        Me.Label6.Text = "CSV file Levels"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label5.Location = New System.Drawing.Point(106, 34)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(92, 13)
        Me.Label5.TabIndex = 580
        Me.Label5.Text = "CSV file Headings"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label39.Location = New System.Drawing.Point(233, 332)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(15, 12)
        Me.Label39.TabIndex = 580
        Me.Label39.Text = "12"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label34.Location = New System.Drawing.Point(238, 207)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(10, 12)
        Me.Label34.TabIndex = 580
        Me.Label34.Text = "7"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label38.Location = New System.Drawing.Point(233, 308)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(15, 12)
        Me.Label38.TabIndex = 580
        Me.Label38.Text = "11"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label35.Location = New System.Drawing.Point(238, 232)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(10, 12)
        Me.Label35.TabIndex = 580
        Me.Label35.Text = "8"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label37.Location = New System.Drawing.Point(233, 282)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(15, 12)
        Me.Label37.TabIndex = 580
        Me.Label37.Text = "10"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label36.Location = New System.Drawing.Point(238, 256)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(10, 12)
        Me.Label36.TabIndex = 580
        Me.Label36.Text = "9"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label33.Location = New System.Drawing.Point(236, 182)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(10, 12)
        Me.Label33.TabIndex = 580
        Me.Label33.Text = "6"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label32.Location = New System.Drawing.Point(236, 158)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(10, 12)
        Me.Label32.TabIndex = 580
        Me.Label32.Text = "5"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label31.Location = New System.Drawing.Point(236, 132)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(10, 12)
        Me.Label31.TabIndex = 580
        Me.Label31.Text = "4"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label30.Location = New System.Drawing.Point(236, 106)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(10, 12)
        Me.Label30.TabIndex = 580
        Me.Label30.Text = "3"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label29.Location = New System.Drawing.Point(236, 82)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(10, 12)
        Me.Label29.TabIndex = 580
        Me.Label29.Text = "2"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label28.Location = New System.Drawing.Point(236, 57)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(10, 12)
        Me.Label28.TabIndex = 580
        Me.Label28.Text = "1"
        '
        'HdrStrip_8
        '
        Me.HdrStrip_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HdrStrip_8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HdrStrip_8.ForeColor = System.Drawing.Color.White
        Me.HdrStrip_8.Location = New System.Drawing.Point(-1, -2)
        Me.HdrStrip_8.Name = "HdrStrip_8"
        Me.HdrStrip_8.Size = New System.Drawing.Size(429, 23)
        Me.HdrStrip_8.TabIndex = 215
        Me.HdrStrip_8.Text = "   CSV data Field and Level translations to be imported"
        Me.HdrStrip_8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lab04
        '
        Me.Lab04.AutoSize = True
        Me.Lab04.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab04.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab04.Location = New System.Drawing.Point(15, 206)
        Me.Lab04.Name = "Lab04"
        Me.Lab04.Size = New System.Drawing.Size(81, 13)
        Me.Lab04.TabIndex = 580
        Me.Lab04.Text = "Levels to import"
        '
        'Lab06
        '
        Me.Lab06.AutoSize = True
        Me.Lab06.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab06.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab06.Location = New System.Drawing.Point(15, 256)
        Me.Lab06.Name = "Lab06"
        Me.Lab06.Size = New System.Drawing.Size(52, 13)
        Me.Lab06.TabIndex = 580
        Me.Lab06.Text = "A/c Type"
        '
        'Lab02
        '
        Me.Lab02.AutoSize = True
        Me.Lab02.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab02.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab02.Location = New System.Drawing.Point(15, 81)
        Me.Lab02.Name = "Lab02"
        Me.Lab02.Size = New System.Drawing.Size(80, 13)
        Me.Lab02.TabIndex = 580
        Me.Lab02.Text = "Pilots last name"
        '
        'Lab_Lev12
        '
        Me.Lab_Lev12.AutoSize = True
        Me.Lab_Lev12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_Lev12.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_Lev12.Location = New System.Drawing.Point(251, 332)
        Me.Lab_Lev12.Name = "Lab_Lev12"
        Me.Lab_Lev12.Size = New System.Drawing.Size(37, 13)
        Me.Lab_Lev12.TabIndex = 580
        Me.Lab_Lev12.Text = "Lev12"
        '
        'Lab_Lev06
        '
        Me.Lab_Lev06.AutoSize = True
        Me.Lab_Lev06.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_Lev06.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_Lev06.Location = New System.Drawing.Point(251, 182)
        Me.Lab_Lev06.Name = "Lab_Lev06"
        Me.Lab_Lev06.Size = New System.Drawing.Size(37, 13)
        Me.Lab_Lev06.TabIndex = 580
        Me.Lab_Lev06.Text = "Lev06"
        '
        'Lab_Lev10
        '
        Me.Lab_Lev10.AutoSize = True
        Me.Lab_Lev10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_Lev10.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_Lev10.Location = New System.Drawing.Point(251, 282)
        Me.Lab_Lev10.Name = "Lab_Lev10"
        Me.Lab_Lev10.Size = New System.Drawing.Size(37, 13)
        Me.Lab_Lev10.TabIndex = 580
        Me.Lab_Lev10.Text = "Lev10"
        '
        'Lab_Lev04
        '
        Me.Lab_Lev04.AutoSize = True
        Me.Lab_Lev04.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_Lev04.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_Lev04.Location = New System.Drawing.Point(251, 132)
        Me.Lab_Lev04.Name = "Lab_Lev04"
        Me.Lab_Lev04.Size = New System.Drawing.Size(37, 13)
        Me.Lab_Lev04.TabIndex = 580
        Me.Lab_Lev04.Text = "Lev04"
        '
        'Lab_Lev08
        '
        Me.Lab_Lev08.AutoSize = True
        Me.Lab_Lev08.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_Lev08.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_Lev08.Location = New System.Drawing.Point(251, 231)
        Me.Lab_Lev08.Name = "Lab_Lev08"
        Me.Lab_Lev08.Size = New System.Drawing.Size(37, 13)
        Me.Lab_Lev08.TabIndex = 580
        Me.Lab_Lev08.Text = "Lev08"
        '
        'Lab_Lev02
        '
        Me.Lab_Lev02.AutoSize = True
        Me.Lab_Lev02.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_Lev02.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_Lev02.Location = New System.Drawing.Point(251, 81)
        Me.Lab_Lev02.Name = "Lab_Lev02"
        Me.Lab_Lev02.Size = New System.Drawing.Size(37, 13)
        Me.Lab_Lev02.TabIndex = 580
        Me.Lab_Lev02.Text = "Lev02"
        '
        'Lab_Lev11
        '
        Me.Lab_Lev11.AutoSize = True
        Me.Lab_Lev11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_Lev11.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_Lev11.Location = New System.Drawing.Point(251, 307)
        Me.Lab_Lev11.Name = "Lab_Lev11"
        Me.Lab_Lev11.Size = New System.Drawing.Size(37, 13)
        Me.Lab_Lev11.TabIndex = 580
        Me.Lab_Lev11.Text = "Lev11"
        '
        'Lab_Lev05
        '
        Me.Lab_Lev05.AutoSize = True
        Me.Lab_Lev05.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_Lev05.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_Lev05.Location = New System.Drawing.Point(251, 157)
        Me.Lab_Lev05.Name = "Lab_Lev05"
        Me.Lab_Lev05.Size = New System.Drawing.Size(37, 13)
        Me.Lab_Lev05.TabIndex = 580
        Me.Lab_Lev05.Text = "Lev05"
        '
        'Lab_Lev09
        '
        Me.Lab_Lev09.AutoSize = True
        Me.Lab_Lev09.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_Lev09.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_Lev09.Location = New System.Drawing.Point(251, 256)
        Me.Lab_Lev09.Name = "Lab_Lev09"
        Me.Lab_Lev09.Size = New System.Drawing.Size(37, 13)
        Me.Lab_Lev09.TabIndex = 580
        Me.Lab_Lev09.Text = "Lev09"
        '
        'Lab_Lev03
        '
        Me.Lab_Lev03.AutoSize = True
        Me.Lab_Lev03.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_Lev03.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_Lev03.Location = New System.Drawing.Point(251, 106)
        Me.Lab_Lev03.Name = "Lab_Lev03"
        Me.Lab_Lev03.Size = New System.Drawing.Size(37, 13)
        Me.Lab_Lev03.TabIndex = 580
        Me.Lab_Lev03.Text = "Lev03"
        '
        'Lab_Lev07
        '
        Me.Lab_Lev07.AutoSize = True
        Me.Lab_Lev07.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_Lev07.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_Lev07.Location = New System.Drawing.Point(251, 206)
        Me.Lab_Lev07.Name = "Lab_Lev07"
        Me.Lab_Lev07.Size = New System.Drawing.Size(37, 13)
        Me.Lab_Lev07.TabIndex = 580
        Me.Lab_Lev07.Text = "Lev07"
        '
        'Lab_Lev01
        '
        Me.Lab_Lev01.AutoSize = True
        Me.Lab_Lev01.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_Lev01.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_Lev01.Location = New System.Drawing.Point(251, 56)
        Me.Lab_Lev01.Name = "Lab_Lev01"
        Me.Lab_Lev01.Size = New System.Drawing.Size(37, 13)
        Me.Lab_Lev01.TabIndex = 580
        Me.Lab_Lev01.Text = "Lev01"
        '
        'Lab07
        '
        Me.Lab07.AutoSize = True
        Me.Lab07.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab07.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab07.Location = New System.Drawing.Point(15, 281)
        Me.Lab07.Name = "Lab07"
        Me.Lab07.Size = New System.Drawing.Size(78, 13)
        Me.Lab07.TabIndex = 580
        Me.Lab07.Text = "Membership №"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label16.Location = New System.Drawing.Point(15, 181)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(76, 13)
        Me.Label16.TabIndex = 580
        Me.Label16.Text = "Team / Nation"
        '
        'Lab03
        '
        Me.Lab03.AutoSize = True
        Me.Lab03.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab03.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab03.Location = New System.Drawing.Point(15, 106)
        Me.Lab03.Name = "Lab03"
        Me.Lab03.Size = New System.Drawing.Size(58, 13)
        Me.Lab03.TabIndex = 580
        Me.Lab03.Text = "Sex M or F"
        '
        'Lab05
        '
        Me.Lab05.AutoSize = True
        Me.Lab05.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab05.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab05.Location = New System.Drawing.Point(15, 231)
        Me.Lab05.Name = "Lab05"
        Me.Lab05.Size = New System.Drawing.Size(56, 13)
        Me.Lab05.TabIndex = 580
        Me.Lab05.Text = "A/c Reg'n"
        '
        'Combo_Lev09
        '
        Me.Combo_Lev09.BackColor = System.Drawing.Color.Honeydew
        Me.Combo_Lev09.Cursor = System.Windows.Forms.Cursors.Default
        Me.Combo_Lev09.DropDownHeight = 197
        Me.Combo_Lev09.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_Lev09.DropDownWidth = 130
        Me.Combo_Lev09.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Combo_Lev09.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo_Lev09.IntegralHeight = False
        Me.Combo_Lev09.ItemHeight = 13
        Me.Combo_Lev09.Location = New System.Drawing.Point(296, 253)
        Me.Combo_Lev09.Name = "Combo_Lev09"
        Me.Combo_Lev09.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Combo_Lev09.Size = New System.Drawing.Size(102, 21)
        Me.Combo_Lev09.Sorted = True
        Me.Combo_Lev09.TabIndex = 573
        '
        'Lab01
        '
        Me.Lab01.AutoSize = True
        Me.Lab01.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab01.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab01.Location = New System.Drawing.Point(15, 56)
        Me.Lab01.Name = "Lab01"
        Me.Lab01.Size = New System.Drawing.Size(80, 13)
        Me.Lab01.TabIndex = 580
        Me.Lab01.Text = "Pilots first name"
        '
        'Combo_Lev03
        '
        Me.Combo_Lev03.BackColor = System.Drawing.Color.Honeydew
        Me.Combo_Lev03.Cursor = System.Windows.Forms.Cursors.Default
        Me.Combo_Lev03.DropDownHeight = 197
        Me.Combo_Lev03.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_Lev03.DropDownWidth = 130
        Me.Combo_Lev03.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Combo_Lev03.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo_Lev03.IntegralHeight = False
        Me.Combo_Lev03.ItemHeight = 13
        Me.Combo_Lev03.Location = New System.Drawing.Point(296, 103)
        Me.Combo_Lev03.Name = "Combo_Lev03"
        Me.Combo_Lev03.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Combo_Lev03.Size = New System.Drawing.Size(102, 21)
        Me.Combo_Lev03.Sorted = True
        Me.Combo_Lev03.TabIndex = 573
        '
        'Combo_Lev11
        '
        Me.Combo_Lev11.BackColor = System.Drawing.Color.Honeydew
        Me.Combo_Lev11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Combo_Lev11.DropDownHeight = 197
        Me.Combo_Lev11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_Lev11.DropDownWidth = 130
        Me.Combo_Lev11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Combo_Lev11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo_Lev11.IntegralHeight = False
        Me.Combo_Lev11.ItemHeight = 13
        Me.Combo_Lev11.Location = New System.Drawing.Point(296, 303)
        Me.Combo_Lev11.Name = "Combo_Lev11"
        Me.Combo_Lev11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Combo_Lev11.Size = New System.Drawing.Size(102, 21)
        Me.Combo_Lev11.Sorted = True
        Me.Combo_Lev11.TabIndex = 573
        '
        'Combo_Dat05
        '
        Me.Combo_Dat05.BackColor = System.Drawing.Color.Honeydew
        Me.Combo_Dat05.Cursor = System.Windows.Forms.Cursors.Default
        Me.Combo_Dat05.DropDownHeight = 197
        Me.Combo_Dat05.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_Dat05.DropDownWidth = 130
        Me.Combo_Dat05.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Combo_Dat05.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo_Dat05.IntegralHeight = False
        Me.Combo_Dat05.ItemHeight = 13
        Me.Combo_Dat05.Location = New System.Drawing.Point(104, 203)
        Me.Combo_Dat05.Name = "Combo_Dat05"
        Me.Combo_Dat05.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Combo_Dat05.Size = New System.Drawing.Size(112, 21)
        Me.Combo_Dat05.TabIndex = 573
        '
        'Combo_Lev05
        '
        Me.Combo_Lev05.BackColor = System.Drawing.Color.Honeydew
        Me.Combo_Lev05.Cursor = System.Windows.Forms.Cursors.Default
        Me.Combo_Lev05.DropDownHeight = 197
        Me.Combo_Lev05.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_Lev05.DropDownWidth = 130
        Me.Combo_Lev05.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Combo_Lev05.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo_Lev05.IntegralHeight = False
        Me.Combo_Lev05.ItemHeight = 13
        Me.Combo_Lev05.Location = New System.Drawing.Point(296, 153)
        Me.Combo_Lev05.Name = "Combo_Lev05"
        Me.Combo_Lev05.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Combo_Lev05.Size = New System.Drawing.Size(102, 21)
        Me.Combo_Lev05.Sorted = True
        Me.Combo_Lev05.TabIndex = 573
        '
        'Combo_Lev07
        '
        Me.Combo_Lev07.BackColor = System.Drawing.Color.Honeydew
        Me.Combo_Lev07.Cursor = System.Windows.Forms.Cursors.Default
        Me.Combo_Lev07.DropDownHeight = 197
        Me.Combo_Lev07.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_Lev07.DropDownWidth = 130
        Me.Combo_Lev07.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Combo_Lev07.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo_Lev07.IntegralHeight = False
        Me.Combo_Lev07.ItemHeight = 13
        Me.Combo_Lev07.Location = New System.Drawing.Point(296, 203)
        Me.Combo_Lev07.Name = "Combo_Lev07"
        Me.Combo_Lev07.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Combo_Lev07.Size = New System.Drawing.Size(102, 21)
        Me.Combo_Lev07.Sorted = True
        Me.Combo_Lev07.TabIndex = 573
        '
        'Combo_Dat07
        '
        Me.Combo_Dat07.BackColor = System.Drawing.Color.Honeydew
        Me.Combo_Dat07.Cursor = System.Windows.Forms.Cursors.Default
        Me.Combo_Dat07.DropDownHeight = 197
        Me.Combo_Dat07.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_Dat07.DropDownWidth = 130
        Me.Combo_Dat07.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Combo_Dat07.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo_Dat07.IntegralHeight = False
        Me.Combo_Dat07.ItemHeight = 13
        Me.Combo_Dat07.Location = New System.Drawing.Point(104, 253)
        Me.Combo_Dat07.Name = "Combo_Dat07"
        Me.Combo_Dat07.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Combo_Dat07.Size = New System.Drawing.Size(112, 21)
        Me.Combo_Dat07.TabIndex = 573
        '
        'Combo_Lev12
        '
        Me.Combo_Lev12.BackColor = System.Drawing.Color.Honeydew
        Me.Combo_Lev12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Combo_Lev12.DropDownHeight = 197
        Me.Combo_Lev12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_Lev12.DropDownWidth = 130
        Me.Combo_Lev12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Combo_Lev12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo_Lev12.IntegralHeight = False
        Me.Combo_Lev12.ItemHeight = 13
        Me.Combo_Lev12.Location = New System.Drawing.Point(296, 328)
        Me.Combo_Lev12.Name = "Combo_Lev12"
        Me.Combo_Lev12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Combo_Lev12.Size = New System.Drawing.Size(102, 21)
        Me.Combo_Lev12.Sorted = True
        Me.Combo_Lev12.TabIndex = 573
        '
        'Combo_Lev01
        '
        Me.Combo_Lev01.BackColor = System.Drawing.Color.Honeydew
        Me.Combo_Lev01.Cursor = System.Windows.Forms.Cursors.Default
        Me.Combo_Lev01.DropDownHeight = 197
        Me.Combo_Lev01.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_Lev01.DropDownWidth = 130
        Me.Combo_Lev01.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Combo_Lev01.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo_Lev01.IntegralHeight = False
        Me.Combo_Lev01.ItemHeight = 13
        Me.Combo_Lev01.Location = New System.Drawing.Point(296, 53)
        Me.Combo_Lev01.Name = "Combo_Lev01"
        Me.Combo_Lev01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Combo_Lev01.Size = New System.Drawing.Size(102, 21)
        Me.Combo_Lev01.Sorted = True
        Me.Combo_Lev01.TabIndex = 573
        '
        'Combo_Lev06
        '
        Me.Combo_Lev06.BackColor = System.Drawing.Color.Honeydew
        Me.Combo_Lev06.Cursor = System.Windows.Forms.Cursors.Default
        Me.Combo_Lev06.DropDownHeight = 197
        Me.Combo_Lev06.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_Lev06.DropDownWidth = 130
        Me.Combo_Lev06.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Combo_Lev06.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo_Lev06.IntegralHeight = False
        Me.Combo_Lev06.ItemHeight = 13
        Me.Combo_Lev06.Location = New System.Drawing.Point(296, 178)
        Me.Combo_Lev06.Name = "Combo_Lev06"
        Me.Combo_Lev06.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Combo_Lev06.Size = New System.Drawing.Size(102, 21)
        Me.Combo_Lev06.Sorted = True
        Me.Combo_Lev06.TabIndex = 573
        '
        'Combo_Lev08
        '
        Me.Combo_Lev08.BackColor = System.Drawing.Color.Honeydew
        Me.Combo_Lev08.Cursor = System.Windows.Forms.Cursors.Default
        Me.Combo_Lev08.DropDownHeight = 197
        Me.Combo_Lev08.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_Lev08.DropDownWidth = 130
        Me.Combo_Lev08.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Combo_Lev08.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo_Lev08.IntegralHeight = False
        Me.Combo_Lev08.ItemHeight = 13
        Me.Combo_Lev08.Location = New System.Drawing.Point(296, 228)
        Me.Combo_Lev08.Name = "Combo_Lev08"
        Me.Combo_Lev08.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Combo_Lev08.Size = New System.Drawing.Size(102, 21)
        Me.Combo_Lev08.Sorted = True
        Me.Combo_Lev08.TabIndex = 573
        '
        'Combo_Dat02
        '
        Me.Combo_Dat02.BackColor = System.Drawing.Color.Honeydew
        Me.Combo_Dat02.Cursor = System.Windows.Forms.Cursors.Default
        Me.Combo_Dat02.DropDownHeight = 197
        Me.Combo_Dat02.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_Dat02.DropDownWidth = 130
        Me.Combo_Dat02.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Combo_Dat02.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo_Dat02.IntegralHeight = False
        Me.Combo_Dat02.ItemHeight = 13
        Me.Combo_Dat02.Location = New System.Drawing.Point(104, 78)
        Me.Combo_Dat02.Name = "Combo_Dat02"
        Me.Combo_Dat02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Combo_Dat02.Size = New System.Drawing.Size(112, 21)
        Me.Combo_Dat02.TabIndex = 573
        '
        'Combo_Lev02
        '
        Me.Combo_Lev02.BackColor = System.Drawing.Color.Honeydew
        Me.Combo_Lev02.Cursor = System.Windows.Forms.Cursors.Default
        Me.Combo_Lev02.DropDownHeight = 197
        Me.Combo_Lev02.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_Lev02.DropDownWidth = 130
        Me.Combo_Lev02.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Combo_Lev02.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo_Lev02.IntegralHeight = False
        Me.Combo_Lev02.ItemHeight = 13
        Me.Combo_Lev02.Location = New System.Drawing.Point(296, 78)
        Me.Combo_Lev02.Name = "Combo_Lev02"
        Me.Combo_Lev02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Combo_Lev02.Size = New System.Drawing.Size(102, 21)
        Me.Combo_Lev02.Sorted = True
        Me.Combo_Lev02.TabIndex = 573
        '
        'Combo_Lev10
        '
        Me.Combo_Lev10.BackColor = System.Drawing.Color.Honeydew
        Me.Combo_Lev10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Combo_Lev10.DropDownHeight = 197
        Me.Combo_Lev10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_Lev10.DropDownWidth = 130
        Me.Combo_Lev10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Combo_Lev10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo_Lev10.IntegralHeight = False
        Me.Combo_Lev10.ItemHeight = 13
        Me.Combo_Lev10.Location = New System.Drawing.Point(296, 278)
        Me.Combo_Lev10.Name = "Combo_Lev10"
        Me.Combo_Lev10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Combo_Lev10.Size = New System.Drawing.Size(102, 21)
        Me.Combo_Lev10.Sorted = True
        Me.Combo_Lev10.TabIndex = 573
        '
        'Combo_Dat08
        '
        Me.Combo_Dat08.BackColor = System.Drawing.Color.Honeydew
        Me.Combo_Dat08.Cursor = System.Windows.Forms.Cursors.Default
        Me.Combo_Dat08.DropDownHeight = 197
        Me.Combo_Dat08.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_Dat08.DropDownWidth = 130
        Me.Combo_Dat08.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Combo_Dat08.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo_Dat08.IntegralHeight = False
        Me.Combo_Dat08.ItemHeight = 13
        Me.Combo_Dat08.Location = New System.Drawing.Point(104, 278)
        Me.Combo_Dat08.Name = "Combo_Dat08"
        Me.Combo_Dat08.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Combo_Dat08.Size = New System.Drawing.Size(112, 21)
        Me.Combo_Dat08.TabIndex = 573
        '
        'Combo_Lev04
        '
        Me.Combo_Lev04.BackColor = System.Drawing.Color.Honeydew
        Me.Combo_Lev04.Cursor = System.Windows.Forms.Cursors.Default
        Me.Combo_Lev04.DropDownHeight = 197
        Me.Combo_Lev04.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_Lev04.DropDownWidth = 130
        Me.Combo_Lev04.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Combo_Lev04.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo_Lev04.IntegralHeight = False
        Me.Combo_Lev04.ItemHeight = 13
        Me.Combo_Lev04.Location = New System.Drawing.Point(296, 128)
        Me.Combo_Lev04.Name = "Combo_Lev04"
        Me.Combo_Lev04.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Combo_Lev04.Size = New System.Drawing.Size(102, 21)
        Me.Combo_Lev04.Sorted = True
        Me.Combo_Lev04.TabIndex = 573
        '
        'Combo_Dat03
        '
        Me.Combo_Dat03.BackColor = System.Drawing.Color.Honeydew
        Me.Combo_Dat03.Cursor = System.Windows.Forms.Cursors.Default
        Me.Combo_Dat03.DropDownHeight = 197
        Me.Combo_Dat03.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_Dat03.DropDownWidth = 130
        Me.Combo_Dat03.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Combo_Dat03.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo_Dat03.IntegralHeight = False
        Me.Combo_Dat03.ItemHeight = 13
        Me.Combo_Dat03.Location = New System.Drawing.Point(104, 103)
        Me.Combo_Dat03.Name = "Combo_Dat03"
        Me.Combo_Dat03.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Combo_Dat03.Size = New System.Drawing.Size(112, 21)
        Me.Combo_Dat03.TabIndex = 573
        '
        'Combo_Dat06
        '
        Me.Combo_Dat06.BackColor = System.Drawing.Color.Honeydew
        Me.Combo_Dat06.Cursor = System.Windows.Forms.Cursors.Default
        Me.Combo_Dat06.DropDownHeight = 197
        Me.Combo_Dat06.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_Dat06.DropDownWidth = 130
        Me.Combo_Dat06.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Combo_Dat06.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo_Dat06.IntegralHeight = False
        Me.Combo_Dat06.ItemHeight = 13
        Me.Combo_Dat06.Location = New System.Drawing.Point(104, 228)
        Me.Combo_Dat06.Name = "Combo_Dat06"
        Me.Combo_Dat06.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Combo_Dat06.Size = New System.Drawing.Size(112, 21)
        Me.Combo_Dat06.TabIndex = 573
        '
        'Combo_Dat01
        '
        Me.Combo_Dat01.BackColor = System.Drawing.Color.Honeydew
        Me.Combo_Dat01.Cursor = System.Windows.Forms.Cursors.Default
        Me.Combo_Dat01.DropDownHeight = 197
        Me.Combo_Dat01.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_Dat01.DropDownWidth = 130
        Me.Combo_Dat01.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Combo_Dat01.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo_Dat01.IntegralHeight = False
        Me.Combo_Dat01.ItemHeight = 13
        Me.Combo_Dat01.Location = New System.Drawing.Point(104, 53)
        Me.Combo_Dat01.Name = "Combo_Dat01"
        Me.Combo_Dat01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Combo_Dat01.Size = New System.Drawing.Size(112, 21)
        Me.Combo_Dat01.TabIndex = 573
        '
        'Btn_Import
        '
        Me.Btn_Import.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_Import.Image = CType(resources.GetObject("Btn_Import.Image"), System.Drawing.Image)
        Me.Btn_Import.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_Import.Location = New System.Drawing.Point(12, 398)
        Me.Btn_Import.Name = "Btn_Import"
        Me.Btn_Import.Size = New System.Drawing.Size(266, 24)
        Me.Btn_Import.TabIndex = 579
        Me.Btn_Import.Text = "Import the selected Pilots into your DRARATIA contest"
        Me.Btn_Import.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Btn_Import.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label4.Location = New System.Drawing.Point(15, 81)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(560, 13)
        Me.Label4.TabIndex = 580
        Me.Label4.Text = "Hold down the CTRL key to select multiple Pilots or the SHIFT key to make blocks " & _
    "of Pilots to Import into your contest"
        '
        'Btn_Clear
        '
        Me.Btn_Clear.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_Clear.ForeColor = System.Drawing.Color.DarkRed
        Me.Btn_Clear.Image = CType(resources.GetObject("Btn_Clear.Image"), System.Drawing.Image)
        Me.Btn_Clear.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_Clear.Location = New System.Drawing.Point(386, 398)
        Me.Btn_Clear.Name = "Btn_Clear"
        Me.Btn_Clear.Size = New System.Drawing.Size(115, 24)
        Me.Btn_Clear.TabIndex = 581
        Me.Btn_Clear.Text = "Clear all selections"
        Me.Btn_Clear.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Btn_Clear.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.SeaShell
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label8.Location = New System.Drawing.Point(26, 41)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(588, 15)
        Me.Label8.TabIndex = 587
        Me.Label8.Text = "●  An Imported and Saved Pilot can NOT be deleted, but can be edited to make a ne" & _
    "w Pilot or set non-Active"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.SeaShell
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label1.Location = New System.Drawing.Point(26, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(542, 15)
        Me.Label1.TabIndex = 586
        Me.Label1.Text = "●  Complete the CSV Field and Level translations first BEFORE you read the datab" & _
    "ase into the table"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.SeaShell
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label2.Location = New System.Drawing.Point(14, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 15)
        Me.Label2.TabIndex = 585
        Me.Label2.Text = "Notes -"
        '
        'LstV_PilotList
        '
        Me.LstV_PilotList.BackColor = System.Drawing.Color.Ivory
        Me.LstV_PilotList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.PilotFirst, Me.PilotLast, Me.Gender, Me.Junior, Me.Rookie, Me.NAT, Me.Level, Me.AcReg, Me.AcType, Me.Member, Me.Chapter})
        Me.LstV_PilotList.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LstV_PilotList.FullRowSelect = True
        Me.LstV_PilotList.GridLines = True
        Me.LstV_PilotList.HideSelection = False
        Me.LstV_PilotList.Location = New System.Drawing.Point(9, 103)
        Me.LstV_PilotList.Name = "LstV_PilotList"
        Me.LstV_PilotList.Size = New System.Drawing.Size(724, 287)
        Me.LstV_PilotList.TabIndex = 589
        Me.LstV_PilotList.UseCompatibleStateImageBehavior = False
        Me.LstV_PilotList.View = System.Windows.Forms.View.Details
        '
        'PilotFirst
        '
        Me.PilotFirst.Text = "Pilots first name"
        Me.PilotFirst.Width = 110
        '
        'PilotLast
        '
        Me.PilotLast.Text = "Pilots last name"
        Me.PilotLast.Width = 120
        '
        'Gender
        '
        Me.Gender.Text = "Sex"
        Me.Gender.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Gender.Width = 34
        '
        'Junior
        '
        Me.Junior.Text = "Junr"
        Me.Junior.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Junior.Width = 40
        '
        'Rookie
        '
        Me.Rookie.Text = "Rook"
        Me.Rookie.Width = 40
        '
        'NAT
        '
        Me.NAT.Text = "Team"
        Me.NAT.Width = 40
        '
        'Level
        '
        Me.Level.Text = "Level"
        Me.Level.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Level.Width = 40
        '
        'AcReg
        '
        Me.AcReg.DisplayIndex = 8
        Me.AcReg.Text = "A/c Reg'n"
        Me.AcReg.Width = 80
        '
        'AcType
        '
        Me.AcType.DisplayIndex = 7
        Me.AcType.Text = "A/c Type"
        Me.AcType.Width = 85
        '
        'Member
        '
        Me.Member.Text = "Mem.№"
        Me.Member.Width = 56
        '
        'Chapter
        '
        Me.Chapter.Text = "Chapter"
        '
        'Btn_ReviewSettings
        '
        Me.Btn_ReviewSettings.Image = CType(resources.GetObject("Btn_ReviewSettings.Image"), System.Drawing.Image)
        Me.Btn_ReviewSettings.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Btn_ReviewSettings.Location = New System.Drawing.Point(582, 398)
        Me.Btn_ReviewSettings.Name = "Btn_ReviewSettings"
        Me.Btn_ReviewSettings.Size = New System.Drawing.Size(76, 24)
        Me.Btn_ReviewSettings.TabIndex = 591
        Me.Btn_ReviewSettings.Text = "Restart all"
        Me.Btn_ReviewSettings.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_ReviewSettings.UseVisualStyleBackColor = True
        '
        'Pan_SetDelimiter
        '
        Me.Pan_SetDelimiter.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Pan_SetDelimiter.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pan_SetDelimiter.Controls.Add(Me.Btn_SetDelimiter)
        Me.Pan_SetDelimiter.Controls.Add(Me.Rad_SemiColon)
        Me.Pan_SetDelimiter.Controls.Add(Me.Rad_Tab)
        Me.Pan_SetDelimiter.Controls.Add(Me.Rad_Comma)
        Me.Pan_SetDelimiter.Controls.Add(Me.Label3)
        Me.Pan_SetDelimiter.Location = New System.Drawing.Point(422, 68)
        Me.Pan_SetDelimiter.Name = "Pan_SetDelimiter"
        Me.Pan_SetDelimiter.Size = New System.Drawing.Size(174, 108)
        Me.Pan_SetDelimiter.TabIndex = 593
        '
        'Btn_SetDelimiter
        '
        Me.Btn_SetDelimiter.Location = New System.Drawing.Point(115, 73)
        Me.Btn_SetDelimiter.Name = "Btn_SetDelimiter"
        Me.Btn_SetDelimiter.Size = New System.Drawing.Size(48, 23)
        Me.Btn_SetDelimiter.TabIndex = 2
        Me.Btn_SetDelimiter.Text = "Go"
        Me.Btn_SetDelimiter.UseVisualStyleBackColor = True
        '
        'Rad_SemiColon
        '
        Me.Rad_SemiColon.AutoSize = True
        Me.Rad_SemiColon.Location = New System.Drawing.Point(11, 78)
        Me.Rad_SemiColon.Name = "Rad_SemiColon"
        Me.Rad_SemiColon.Size = New System.Drawing.Size(77, 17)
        Me.Rad_SemiColon.TabIndex = 1
        Me.Rad_SemiColon.TabStop = True
        Me.Rad_SemiColon.Text = "Semi-colon"
        Me.Rad_SemiColon.UseVisualStyleBackColor = True
        '
        'Rad_Tab
        '
        Me.Rad_Tab.AutoSize = True
        Me.Rad_Tab.Location = New System.Drawing.Point(11, 44)
        Me.Rad_Tab.Name = "Rad_Tab"
        Me.Rad_Tab.Size = New System.Drawing.Size(44, 17)
        Me.Rad_Tab.TabIndex = 1
        Me.Rad_Tab.TabStop = True
        Me.Rad_Tab.Text = "Tab"
        Me.Rad_Tab.UseVisualStyleBackColor = True
        '
        'Rad_Comma
        '
        Me.Rad_Comma.AutoSize = True
        Me.Rad_Comma.Location = New System.Drawing.Point(11, 61)
        Me.Rad_Comma.Name = "Rad_Comma"
        Me.Rad_Comma.Size = New System.Drawing.Size(60, 17)
        Me.Rad_Comma.TabIndex = 1
        Me.Rad_Comma.TabStop = True
        Me.Rad_Comma.Text = "Comma"
        Me.Rad_Comma.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Navy
        Me.Label3.Location = New System.Drawing.Point(6, 5)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(149, 35)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "First - set the correct CSV" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "file data column " & _
    "delimiter:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Pan_SetCombos
        '
        Me.Pan_SetCombos.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Pan_SetCombos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pan_SetCombos.Controls.Add(Me.PictureBox3)
        Me.Pan_SetCombos.Controls.Add(Me.PictureBox2)
        Me.Pan_SetCombos.Controls.Add(Me.Pbx2)
        Me.Pan_SetCombos.Controls.Add(Me.Label15)
        Me.Pan_SetCombos.Controls.Add(Me.Label14)
        Me.Pan_SetCombos.Location = New System.Drawing.Point(609, 68)
        Me.Pan_SetCombos.Name = "Pan_SetCombos"
        Me.Pan_SetCombos.Size = New System.Drawing.Size(136, 163)
        Me.Pan_SetCombos.TabIndex = 593
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(100, 138)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox3.TabIndex = 1
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(83, 138)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox2.TabIndex = 1
        Me.PictureBox2.TabStop = False
        '
        'Pbx2
        '
        Me.Pbx2.Image = CType(resources.GetObject("Pbx2.Image"), System.Drawing.Image)
        Me.Pbx2.Location = New System.Drawing.Point(83, 69)
        Me.Pbx2.Name = "Pbx2"
        Me.Pbx2.Size = New System.Drawing.Size(16, 16)
        Me.Pbx2.TabIndex = 1
        Me.Pbx2.TabStop = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Navy
        Me.Label15.Location = New System.Drawing.Point(7, 90)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(120, 60)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "Finally - set the Level" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Drop Lists to match" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the Levels f" & _
    "ields in" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "your CSV file"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Navy
        Me.Label14.Location = New System.Drawing.Point(6, 6)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(123, 75)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "Next - set the file" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "heading Drop Lists to" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "match the data field" & _
    "s" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "that are available in" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "your CSV file"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Btn_SelectAll
        '
        Me.Btn_SelectAll.ForeColor = System.Drawing.Color.DarkBlue
        Me.Btn_SelectAll.Image = CType(resources.GetObject("Btn_SelectAll.Image"), System.Drawing.Image)
        Me.Btn_SelectAll.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_SelectAll.Location = New System.Drawing.Point(302, 398)
        Me.Btn_SelectAll.Name = "Btn_SelectAll"
        Me.Btn_SelectAll.Size = New System.Drawing.Size(78, 24)
        Me.Btn_SelectAll.TabIndex = 594
        Me.Btn_SelectAll.Text = "Select All"
        Me.Btn_SelectAll.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Btn_SelectAll.UseVisualStyleBackColor = True
        '
        'Timer_SelectPause
        '
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.SeaShell
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Location = New System.Drawing.Point(12, 8)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(721, 67)
        Me.Panel1.TabIndex = 595
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(569, 26)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'Frm_PilotImportCSV
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1167, 429)
        Me.Controls.Add(Me.Pan_SetCombos)
        Me.Controls.Add(Me.Pan_SetDelimiter)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Btn_SelectAll)
        Me.Controls.Add(Me.Btn_ReviewSettings)
        Me.Controls.Add(Me.LstV_PilotList)
        Me.Controls.Add(Me.Btn_Clear)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Btn_Import)
        Me.Controls.Add(Me.Pan_Translations)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "Frm_PilotImportCSV"
        Me.Text = "     CSV file Pilot Import Manager"
        Me.Pan_Translations.ResumeLayout(False)
        Me.Pan_Translations.PerformLayout()
        Me.Pan_SetDelimiter.ResumeLayout(False)
        Me.Pan_SetDelimiter.PerformLayout()
        Me.Pan_SetCombos.ResumeLayout(False)
        Me.Pan_SetCombos.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pbx2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Pan_Translations As System.Windows.Forms.Panel
    Friend WithEvents HdrStrip_8 As System.Windows.Forms.Label
    Public WithEvents Combo_Dat01 As System.Windows.Forms.ComboBox
    Friend WithEvents Btn_Import As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Btn_Clear As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LstV_PilotList As System.Windows.Forms.ListView
    Friend WithEvents PilotFirst As System.Windows.Forms.ColumnHeader
    Friend WithEvents Gender As System.Windows.Forms.ColumnHeader
    Friend WithEvents Member As System.Windows.Forms.ColumnHeader
    Friend WithEvents AcType As System.Windows.Forms.ColumnHeader
    Friend WithEvents AcReg As System.Windows.Forms.ColumnHeader
    Friend WithEvents Level As System.Windows.Forms.ColumnHeader
    Friend WithEvents PilotLast As System.Windows.Forms.ColumnHeader
    Friend WithEvents Lab04 As System.Windows.Forms.Label
    Friend WithEvents Lab02 As System.Windows.Forms.Label
    Friend WithEvents Lab_Lev06 As System.Windows.Forms.Label
    Friend WithEvents Lab_Lev04 As System.Windows.Forms.Label
    Friend WithEvents Lab_Lev02 As System.Windows.Forms.Label
    Friend WithEvents Lab_Lev05 As System.Windows.Forms.Label
    Friend WithEvents Lab_Lev03 As System.Windows.Forms.Label
    Friend WithEvents Lab_Lev01 As System.Windows.Forms.Label
    Friend WithEvents Lab03 As System.Windows.Forms.Label
    Friend WithEvents Lab01 As System.Windows.Forms.Label
    Public WithEvents Combo_Dat05 As System.Windows.Forms.ComboBox
    Public WithEvents Combo_Dat02 As System.Windows.Forms.ComboBox
    Public WithEvents Combo_Dat03 As System.Windows.Forms.ComboBox
    Friend WithEvents Lab06 As System.Windows.Forms.Label
    Friend WithEvents Lab07 As System.Windows.Forms.Label
    Friend WithEvents Lab05 As System.Windows.Forms.Label
    Public WithEvents Combo_Dat07 As System.Windows.Forms.ComboBox
    Public WithEvents Combo_Dat08 As System.Windows.Forms.ComboBox
    Public WithEvents Combo_Dat06 As System.Windows.Forms.ComboBox
    Friend WithEvents Lab_Lev12 As System.Windows.Forms.Label
    Friend WithEvents Lab_Lev10 As System.Windows.Forms.Label
    Friend WithEvents Lab_Lev08 As System.Windows.Forms.Label
    Friend WithEvents Lab_Lev11 As System.Windows.Forms.Label
    Friend WithEvents Lab_Lev09 As System.Windows.Forms.Label
    Friend WithEvents Lab_Lev07 As System.Windows.Forms.Label
    Public WithEvents Combo_Lev09 As System.Windows.Forms.ComboBox
    Public WithEvents Combo_Lev03 As System.Windows.Forms.ComboBox
    Public WithEvents Combo_Lev11 As System.Windows.Forms.ComboBox
    Public WithEvents Combo_Lev05 As System.Windows.Forms.ComboBox
    Public WithEvents Combo_Lev07 As System.Windows.Forms.ComboBox
    Public WithEvents Combo_Lev12 As System.Windows.Forms.ComboBox
    Public WithEvents Combo_Lev01 As System.Windows.Forms.ComboBox
    Public WithEvents Combo_Lev06 As System.Windows.Forms.ComboBox
    Public WithEvents Combo_Lev08 As System.Windows.Forms.ComboBox
    Public WithEvents Combo_Lev02 As System.Windows.Forms.ComboBox
    Public WithEvents Combo_Lev10 As System.Windows.Forms.ComboBox
    Public WithEvents Combo_Lev04 As System.Windows.Forms.ComboBox
    Friend WithEvents Btn_GetData As System.Windows.Forms.Button
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Chapter As System.Windows.Forms.ColumnHeader
    Public WithEvents Combo_Dat09 As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Btn_ReviewSettings As System.Windows.Forms.Button
    Friend WithEvents Pan_SetDelimiter As System.Windows.Forms.Panel
    Friend WithEvents Btn_SetDelimiter As System.Windows.Forms.Button
    Friend WithEvents Rad_SemiColon As System.Windows.Forms.RadioButton
    Friend WithEvents Rad_Tab As System.Windows.Forms.RadioButton
    Friend WithEvents Rad_Comma As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Pan_SetCombos As System.Windows.Forms.Panel
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Pbx2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Btn_SelectAll As System.Windows.Forms.Button
    Friend WithEvents Timer_SelectPause As System.Windows.Forms.Timer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents NAT As System.Windows.Forms.ColumnHeader
    Public WithEvents Combo_Dat04 As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Junior As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Combo_Dat10 As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents Combo_Dat11 As System.Windows.Forms.ComboBox
    Friend WithEvents Rookie As System.Windows.Forms.ColumnHeader
    Friend WithEvents Lab_ChapterOrLicence As System.Windows.Forms.Label
End Class
