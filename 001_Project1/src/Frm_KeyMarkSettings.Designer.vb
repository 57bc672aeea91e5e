<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_KeyMarkSettings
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_KeyMarkSettings))
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Lab_Tn = New System.Windows.Forms.Label()
        Me.Txt_AV = New System.Windows.Forms.TextBox()
        Me.Lab_AV = New System.Windows.Forms.Label()
        Me.Lab_95 = New System.Windows.Forms.Label()
        Me.Txt_CA = New System.Windows.Forms.TextBox()
        Me.Lab_90 = New System.Windows.Forms.Label()
        Me.Lab_85 = New System.Windows.Forms.Label()
        Me.Lab_80 = New System.Windows.Forms.Label()
        Me.Lab_75 = New System.Windows.Forms.Label()
        Me.Lab_70 = New System.Windows.Forms.Label()
        Me.Lab_65 = New System.Windows.Forms.Label()
        Me.Lab_60 = New System.Windows.Forms.Label()
        Me.Lab_55 = New System.Windows.Forms.Label()
        Me.Lab_50 = New System.Windows.Forms.Label()
        Me.Lab_45 = New System.Windows.Forms.Label()
        Me.Lab_40 = New System.Windows.Forms.Label()
        Me.Lab_35 = New System.Windows.Forms.Label()
        Me.Lab_30 = New System.Windows.Forms.Label()
        Me.Lab_25 = New System.Windows.Forms.Label()
        Me.Lab_20 = New System.Windows.Forms.Label()
        Me.Lab_15 = New System.Windows.Forms.Label()
        Me.Lab_10 = New System.Windows.Forms.Label()
        Me.Lab_05 = New System.Windows.Forms.Label()
        Me.Lab_HZ = New System.Windows.Forms.Label()
        Me.Lab_00 = New System.Windows.Forms.Label()
        Me.Lab_PZ = New System.Windows.Forms.Label()
        Me.Txt_20 = New System.Windows.Forms.TextBox()
        Me.Txt_10 = New System.Windows.Forms.TextBox()
        Me.Txt_Tn = New System.Windows.Forms.TextBox()
        Me.Txt_95 = New System.Windows.Forms.TextBox()
        Me.Txt_90 = New System.Windows.Forms.TextBox()
        Me.Txt_85 = New System.Windows.Forms.TextBox()
        Me.Txt_80 = New System.Windows.Forms.TextBox()
        Me.Txt_75 = New System.Windows.Forms.TextBox()
        Me.Txt_70 = New System.Windows.Forms.TextBox()
        Me.Txt_65 = New System.Windows.Forms.TextBox()
        Me.Txt_60 = New System.Windows.Forms.TextBox()
        Me.Txt_55 = New System.Windows.Forms.TextBox()
        Me.Txt_50 = New System.Windows.Forms.TextBox()
        Me.Txt_45 = New System.Windows.Forms.TextBox()
        Me.Txt_40 = New System.Windows.Forms.TextBox()
        Me.Txt_35 = New System.Windows.Forms.TextBox()
        Me.Txt_30 = New System.Windows.Forms.TextBox()
        Me.Txt_25 = New System.Windows.Forms.TextBox()
        Me.Txt_15 = New System.Windows.Forms.TextBox()
        Me.Txt_HZ = New System.Windows.Forms.TextBox()
        Me.Txt_00 = New System.Windows.Forms.TextBox()
        Me.Txt_PZ = New System.Windows.Forms.TextBox()
        Me.Txt_05 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Btn_Save = New System.Windows.Forms.Button()
        Me.Btn_ResetUK = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Panel_Keys = New System.Windows.Forms.Panel()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Keys.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(15, 57)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(63, 13)
        Me.Label8.TabIndex = 24
        Me.Label8.Text = "Penalties:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(14, 10)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(84, 13)
        Me.Label7.TabIndex = 23
        Me.Label7.Text = "Figure Marks:"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(23, 57)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(542, 41)
        Me.Label2.TabIndex = 26
        Me.Label2.Text = resources.GetString("Label2.Text")
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(22, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(543, 40)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = resources.GetString("Label1.Text")
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox1.ErrorImage = CType(resources.GetObject("PictureBox1.ErrorImage"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(21, 117)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(544, 192)
        Me.PictureBox1.TabIndex = 28
        Me.PictureBox1.TabStop = False
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label27.Location = New System.Drawing.Point(40, 69)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(26, 12)
        Me.Label27.TabIndex = 2
        Me.Label27.Text = "Key -"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Location = New System.Drawing.Point(36, 53)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(32, 12)
        Me.Label25.TabIndex = 0
        Me.Label25.Text = "Mark -"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label13.Location = New System.Drawing.Point(263, 145)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(23, 13)
        Me.Label13.TabIndex = 1
        Me.Label13.Text = "CA"
        '
        'Lab_Tn
        '
        Me.Lab_Tn.AutoSize = True
        Me.Lab_Tn.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Lab_Tn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_Tn.ForeColor = System.Drawing.Color.MediumBlue
        Me.Lab_Tn.Location = New System.Drawing.Point(513, 99)
        Me.Lab_Tn.Name = "Lab_Tn"
        Me.Lab_Tn.Size = New System.Drawing.Size(32, 13)
        Me.Lab_Tn.TabIndex = 1
        Me.Lab_Tn.Text = "10.0"
        '
        'Txt_AV
        '
        Me.Txt_AV.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Txt_AV.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txt_AV.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_AV.ForeColor = System.Drawing.Color.DarkRed
        Me.Txt_AV.Location = New System.Drawing.Point(163, 160)
        Me.Txt_AV.Name = "Txt_AV"
        Me.Txt_AV.ReadOnly = True
        Me.Txt_AV.Size = New System.Drawing.Size(40, 22)
        Me.Txt_AV.TabIndex = 21
        Me.Txt_AV.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lab_AV
        '
        Me.Lab_AV.AutoSize = True
        Me.Lab_AV.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Lab_AV.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_AV.ForeColor = System.Drawing.Color.MediumBlue
        Me.Lab_AV.Location = New System.Drawing.Point(171, 145)
        Me.Lab_AV.Name = "Lab_AV"
        Me.Lab_AV.Size = New System.Drawing.Size(23, 13)
        Me.Lab_AV.TabIndex = 1
        Me.Lab_AV.Text = "AV"
        '
        'Lab_95
        '
        Me.Lab_95.AutoSize = True
        Me.Lab_95.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Lab_95.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_95.ForeColor = System.Drawing.Color.MediumBlue
        Me.Lab_95.Location = New System.Drawing.Point(473, 99)
        Me.Lab_95.Name = "Lab_95"
        Me.Lab_95.Size = New System.Drawing.Size(25, 13)
        Me.Lab_95.TabIndex = 1
        Me.Lab_95.Text = "9.5"
        '
        'Txt_CA
        '
        Me.Txt_CA.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Txt_CA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txt_CA.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_CA.ForeColor = System.Drawing.Color.DarkRed
        Me.Txt_CA.Location = New System.Drawing.Point(253, 160)
        Me.Txt_CA.Name = "Txt_CA"
        Me.Txt_CA.ReadOnly = True
        Me.Txt_CA.Size = New System.Drawing.Size(40, 22)
        Me.Txt_CA.TabIndex = 23
        Me.Txt_CA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lab_90
        '
        Me.Lab_90.AutoSize = True
        Me.Lab_90.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Lab_90.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_90.ForeColor = System.Drawing.Color.MediumBlue
        Me.Lab_90.Location = New System.Drawing.Point(476, 51)
        Me.Lab_90.Name = "Lab_90"
        Me.Lab_90.Size = New System.Drawing.Size(25, 13)
        Me.Lab_90.TabIndex = 1
        Me.Lab_90.Text = "9.0"
        '
        'Lab_85
        '
        Me.Lab_85.AutoSize = True
        Me.Lab_85.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Lab_85.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_85.ForeColor = System.Drawing.Color.MediumBlue
        Me.Lab_85.Location = New System.Drawing.Point(430, 99)
        Me.Lab_85.Name = "Lab_85"
        Me.Lab_85.Size = New System.Drawing.Size(25, 13)
        Me.Lab_85.TabIndex = 1
        Me.Lab_85.Text = "8.5"
        '
        'Lab_80
        '
        Me.Lab_80.AutoSize = True
        Me.Lab_80.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Lab_80.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_80.ForeColor = System.Drawing.Color.MediumBlue
        Me.Lab_80.Location = New System.Drawing.Point(432, 52)
        Me.Lab_80.Name = "Lab_80"
        Me.Lab_80.Size = New System.Drawing.Size(25, 13)
        Me.Lab_80.TabIndex = 1
        Me.Lab_80.Text = "8.0"
        '
        'Lab_75
        '
        Me.Lab_75.AutoSize = True
        Me.Lab_75.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Lab_75.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_75.ForeColor = System.Drawing.Color.MediumBlue
        Me.Lab_75.Location = New System.Drawing.Point(385, 99)
        Me.Lab_75.Name = "Lab_75"
        Me.Lab_75.Size = New System.Drawing.Size(25, 13)
        Me.Lab_75.TabIndex = 1
        Me.Lab_75.Text = "7.5"
        '
        'Lab_70
        '
        Me.Lab_70.AutoSize = True
        Me.Lab_70.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Lab_70.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_70.ForeColor = System.Drawing.Color.MediumBlue
        Me.Lab_70.Location = New System.Drawing.Point(388, 52)
        Me.Lab_70.Name = "Lab_70"
        Me.Lab_70.Size = New System.Drawing.Size(25, 13)
        Me.Lab_70.TabIndex = 1
        Me.Lab_70.Text = "7.0"
        '
        'Lab_65
        '
        Me.Lab_65.AutoSize = True
        Me.Lab_65.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Lab_65.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_65.ForeColor = System.Drawing.Color.MediumBlue
        Me.Lab_65.Location = New System.Drawing.Point(342, 99)
        Me.Lab_65.Name = "Lab_65"
        Me.Lab_65.Size = New System.Drawing.Size(25, 13)
        Me.Lab_65.TabIndex = 1
        Me.Lab_65.Text = "6.5"
        '
        'Lab_60
        '
        Me.Lab_60.AutoSize = True
        Me.Lab_60.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Lab_60.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_60.ForeColor = System.Drawing.Color.MediumBlue
        Me.Lab_60.Location = New System.Drawing.Point(344, 51)
        Me.Lab_60.Name = "Lab_60"
        Me.Lab_60.Size = New System.Drawing.Size(25, 13)
        Me.Lab_60.TabIndex = 1
        Me.Lab_60.Text = "6.0"
        '
        'Lab_55
        '
        Me.Lab_55.AutoSize = True
        Me.Lab_55.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Lab_55.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_55.ForeColor = System.Drawing.Color.MediumBlue
        Me.Lab_55.Location = New System.Drawing.Point(297, 99)
        Me.Lab_55.Name = "Lab_55"
        Me.Lab_55.Size = New System.Drawing.Size(25, 13)
        Me.Lab_55.TabIndex = 1
        Me.Lab_55.Text = "5.5"
        '
        'Lab_50
        '
        Me.Lab_50.AutoSize = True
        Me.Lab_50.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Lab_50.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_50.ForeColor = System.Drawing.Color.MediumBlue
        Me.Lab_50.Location = New System.Drawing.Point(300, 51)
        Me.Lab_50.Name = "Lab_50"
        Me.Lab_50.Size = New System.Drawing.Size(25, 13)
        Me.Lab_50.TabIndex = 1
        Me.Lab_50.Text = "5.0"
        '
        'Lab_45
        '
        Me.Lab_45.AutoSize = True
        Me.Lab_45.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Lab_45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_45.ForeColor = System.Drawing.Color.MediumBlue
        Me.Lab_45.Location = New System.Drawing.Point(254, 99)
        Me.Lab_45.Name = "Lab_45"
        Me.Lab_45.Size = New System.Drawing.Size(25, 13)
        Me.Lab_45.TabIndex = 1
        Me.Lab_45.Text = "4.5"
        '
        'Lab_40
        '
        Me.Lab_40.AutoSize = True
        Me.Lab_40.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Lab_40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_40.ForeColor = System.Drawing.Color.MediumBlue
        Me.Lab_40.Location = New System.Drawing.Point(255, 51)
        Me.Lab_40.Name = "Lab_40"
        Me.Lab_40.Size = New System.Drawing.Size(25, 13)
        Me.Lab_40.TabIndex = 1
        Me.Lab_40.Text = "4.0"
        '
        'Lab_35
        '
        Me.Lab_35.AutoSize = True
        Me.Lab_35.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Lab_35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_35.ForeColor = System.Drawing.Color.MediumBlue
        Me.Lab_35.Location = New System.Drawing.Point(210, 99)
        Me.Lab_35.Name = "Lab_35"
        Me.Lab_35.Size = New System.Drawing.Size(25, 13)
        Me.Lab_35.TabIndex = 1
        Me.Lab_35.Text = "3.5"
        '
        'Lab_30
        '
        Me.Lab_30.AutoSize = True
        Me.Lab_30.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Lab_30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_30.ForeColor = System.Drawing.Color.MediumBlue
        Me.Lab_30.Location = New System.Drawing.Point(212, 51)
        Me.Lab_30.Name = "Lab_30"
        Me.Lab_30.Size = New System.Drawing.Size(25, 13)
        Me.Lab_30.TabIndex = 1
        Me.Lab_30.Text = "3.0"
        '
        'Lab_25
        '
        Me.Lab_25.AutoSize = True
        Me.Lab_25.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Lab_25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_25.ForeColor = System.Drawing.Color.MediumBlue
        Me.Lab_25.Location = New System.Drawing.Point(165, 99)
        Me.Lab_25.Name = "Lab_25"
        Me.Lab_25.Size = New System.Drawing.Size(25, 13)
        Me.Lab_25.TabIndex = 1
        Me.Lab_25.Text = "2.5"
        '
        'Lab_20
        '
        Me.Lab_20.AutoSize = True
        Me.Lab_20.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Lab_20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_20.ForeColor = System.Drawing.Color.MediumBlue
        Me.Lab_20.Location = New System.Drawing.Point(168, 51)
        Me.Lab_20.Name = "Lab_20"
        Me.Lab_20.Size = New System.Drawing.Size(25, 13)
        Me.Lab_20.TabIndex = 1
        Me.Lab_20.Text = "2.0"
        '
        'Lab_15
        '
        Me.Lab_15.AutoSize = True
        Me.Lab_15.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Lab_15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_15.ForeColor = System.Drawing.Color.MediumBlue
        Me.Lab_15.Location = New System.Drawing.Point(122, 99)
        Me.Lab_15.Name = "Lab_15"
        Me.Lab_15.Size = New System.Drawing.Size(25, 13)
        Me.Lab_15.TabIndex = 1
        Me.Lab_15.Text = "1.5"
        '
        'Lab_10
        '
        Me.Lab_10.AutoSize = True
        Me.Lab_10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Lab_10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_10.ForeColor = System.Drawing.Color.MediumBlue
        Me.Lab_10.Location = New System.Drawing.Point(123, 52)
        Me.Lab_10.Name = "Lab_10"
        Me.Lab_10.Size = New System.Drawing.Size(25, 13)
        Me.Lab_10.TabIndex = 1
        Me.Lab_10.Text = "1.0"
        '
        'Lab_05
        '
        Me.Lab_05.AutoSize = True
        Me.Lab_05.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Lab_05.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_05.ForeColor = System.Drawing.Color.MediumBlue
        Me.Lab_05.Location = New System.Drawing.Point(79, 52)
        Me.Lab_05.Name = "Lab_05"
        Me.Lab_05.Size = New System.Drawing.Size(25, 13)
        Me.Lab_05.TabIndex = 1
        Me.Lab_05.Text = "0.5"
        '
        'Lab_HZ
        '
        Me.Lab_HZ.AutoSize = True
        Me.Lab_HZ.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Lab_HZ.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_HZ.ForeColor = System.Drawing.Color.MediumBlue
        Me.Lab_HZ.Location = New System.Drawing.Point(215, 146)
        Me.Lab_HZ.Name = "Lab_HZ"
        Me.Lab_HZ.Size = New System.Drawing.Size(24, 13)
        Me.Lab_HZ.TabIndex = 1
        Me.Lab_HZ.Text = "HZ"
        '
        'Lab_00
        '
        Me.Lab_00.AutoSize = True
        Me.Lab_00.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Lab_00.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_00.ForeColor = System.Drawing.Color.MediumBlue
        Me.Lab_00.Location = New System.Drawing.Point(518, 53)
        Me.Lab_00.Name = "Lab_00"
        Me.Lab_00.Size = New System.Drawing.Size(25, 13)
        Me.Lab_00.TabIndex = 1
        Me.Lab_00.Text = "0.0"
        '
        'Lab_PZ
        '
        Me.Lab_PZ.AutoSize = True
        Me.Lab_PZ.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Lab_PZ.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_PZ.ForeColor = System.Drawing.Color.MediumBlue
        Me.Lab_PZ.Location = New System.Drawing.Point(305, 145)
        Me.Lab_PZ.Name = "Lab_PZ"
        Me.Lab_PZ.Size = New System.Drawing.Size(23, 13)
        Me.Lab_PZ.TabIndex = 1
        Me.Lab_PZ.Text = "PZ"
        '
        'Txt_20
        '
        Me.Txt_20.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Txt_20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txt_20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_20.ForeColor = System.Drawing.Color.DarkRed
        Me.Txt_20.Location = New System.Drawing.Point(160, 66)
        Me.Txt_20.Name = "Txt_20"
        Me.Txt_20.ReadOnly = True
        Me.Txt_20.Size = New System.Drawing.Size(40, 22)
        Me.Txt_20.TabIndex = 2
        Me.Txt_20.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_10
        '
        Me.Txt_10.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Txt_10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txt_10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_10.ForeColor = System.Drawing.Color.DarkRed
        Me.Txt_10.Location = New System.Drawing.Point(115, 66)
        Me.Txt_10.Name = "Txt_10"
        Me.Txt_10.ReadOnly = True
        Me.Txt_10.Size = New System.Drawing.Size(40, 22)
        Me.Txt_10.TabIndex = 1
        Me.Txt_10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_Tn
        '
        Me.Txt_Tn.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Txt_Tn.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txt_Tn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Tn.ForeColor = System.Drawing.Color.DarkRed
        Me.Txt_Tn.Location = New System.Drawing.Point(512, 114)
        Me.Txt_Tn.Name = "Txt_Tn"
        Me.Txt_Tn.ReadOnly = True
        Me.Txt_Tn.Size = New System.Drawing.Size(40, 22)
        Me.Txt_Tn.TabIndex = 20
        Me.Txt_Tn.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_95
        '
        Me.Txt_95.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Txt_95.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txt_95.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_95.ForeColor = System.Drawing.Color.DarkRed
        Me.Txt_95.Location = New System.Drawing.Point(468, 114)
        Me.Txt_95.Name = "Txt_95"
        Me.Txt_95.ReadOnly = True
        Me.Txt_95.Size = New System.Drawing.Size(40, 22)
        Me.Txt_95.TabIndex = 19
        Me.Txt_95.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_90
        '
        Me.Txt_90.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Txt_90.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txt_90.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_90.ForeColor = System.Drawing.Color.DarkRed
        Me.Txt_90.Location = New System.Drawing.Point(468, 66)
        Me.Txt_90.Name = "Txt_90"
        Me.Txt_90.ReadOnly = True
        Me.Txt_90.Size = New System.Drawing.Size(40, 22)
        Me.Txt_90.TabIndex = 9
        Me.Txt_90.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_85
        '
        Me.Txt_85.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Txt_85.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txt_85.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_85.ForeColor = System.Drawing.Color.DarkRed
        Me.Txt_85.Location = New System.Drawing.Point(424, 114)
        Me.Txt_85.Name = "Txt_85"
        Me.Txt_85.ReadOnly = True
        Me.Txt_85.Size = New System.Drawing.Size(40, 22)
        Me.Txt_85.TabIndex = 18
        Me.Txt_85.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_80
        '
        Me.Txt_80.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Txt_80.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txt_80.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_80.ForeColor = System.Drawing.Color.DarkRed
        Me.Txt_80.Location = New System.Drawing.Point(424, 66)
        Me.Txt_80.Name = "Txt_80"
        Me.Txt_80.ReadOnly = True
        Me.Txt_80.Size = New System.Drawing.Size(40, 22)
        Me.Txt_80.TabIndex = 8
        Me.Txt_80.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_75
        '
        Me.Txt_75.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Txt_75.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txt_75.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_75.ForeColor = System.Drawing.Color.DarkRed
        Me.Txt_75.Location = New System.Drawing.Point(380, 114)
        Me.Txt_75.Name = "Txt_75"
        Me.Txt_75.ReadOnly = True
        Me.Txt_75.Size = New System.Drawing.Size(40, 22)
        Me.Txt_75.TabIndex = 17
        Me.Txt_75.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_70
        '
        Me.Txt_70.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Txt_70.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txt_70.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_70.ForeColor = System.Drawing.Color.DarkRed
        Me.Txt_70.Location = New System.Drawing.Point(380, 66)
        Me.Txt_70.Name = "Txt_70"
        Me.Txt_70.ReadOnly = True
        Me.Txt_70.Size = New System.Drawing.Size(40, 22)
        Me.Txt_70.TabIndex = 7
        Me.Txt_70.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_65
        '
        Me.Txt_65.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Txt_65.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txt_65.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_65.ForeColor = System.Drawing.Color.DarkRed
        Me.Txt_65.Location = New System.Drawing.Point(336, 114)
        Me.Txt_65.Name = "Txt_65"
        Me.Txt_65.ReadOnly = True
        Me.Txt_65.Size = New System.Drawing.Size(40, 22)
        Me.Txt_65.TabIndex = 16
        Me.Txt_65.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_60
        '
        Me.Txt_60.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Txt_60.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txt_60.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_60.ForeColor = System.Drawing.Color.DarkRed
        Me.Txt_60.Location = New System.Drawing.Point(336, 66)
        Me.Txt_60.Name = "Txt_60"
        Me.Txt_60.ReadOnly = True
        Me.Txt_60.Size = New System.Drawing.Size(40, 22)
        Me.Txt_60.TabIndex = 6
        Me.Txt_60.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_55
        '
        Me.Txt_55.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Txt_55.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txt_55.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_55.ForeColor = System.Drawing.Color.DarkRed
        Me.Txt_55.Location = New System.Drawing.Point(292, 114)
        Me.Txt_55.Name = "Txt_55"
        Me.Txt_55.ReadOnly = True
        Me.Txt_55.Size = New System.Drawing.Size(40, 22)
        Me.Txt_55.TabIndex = 15
        Me.Txt_55.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_50
        '
        Me.Txt_50.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Txt_50.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txt_50.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_50.ForeColor = System.Drawing.Color.DarkRed
        Me.Txt_50.Location = New System.Drawing.Point(292, 66)
        Me.Txt_50.Name = "Txt_50"
        Me.Txt_50.ReadOnly = True
        Me.Txt_50.Size = New System.Drawing.Size(40, 22)
        Me.Txt_50.TabIndex = 5
        Me.Txt_50.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_45
        '
        Me.Txt_45.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Txt_45.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txt_45.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_45.ForeColor = System.Drawing.Color.DarkRed
        Me.Txt_45.Location = New System.Drawing.Point(248, 114)
        Me.Txt_45.Name = "Txt_45"
        Me.Txt_45.ReadOnly = True
        Me.Txt_45.Size = New System.Drawing.Size(40, 22)
        Me.Txt_45.TabIndex = 14
        Me.Txt_45.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_40
        '
        Me.Txt_40.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Txt_40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txt_40.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_40.ForeColor = System.Drawing.Color.DarkRed
        Me.Txt_40.Location = New System.Drawing.Point(248, 66)
        Me.Txt_40.Name = "Txt_40"
        Me.Txt_40.ReadOnly = True
        Me.Txt_40.Size = New System.Drawing.Size(40, 22)
        Me.Txt_40.TabIndex = 4
        Me.Txt_40.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_35
        '
        Me.Txt_35.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Txt_35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txt_35.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_35.ForeColor = System.Drawing.Color.DarkRed
        Me.Txt_35.Location = New System.Drawing.Point(204, 114)
        Me.Txt_35.Name = "Txt_35"
        Me.Txt_35.ReadOnly = True
        Me.Txt_35.Size = New System.Drawing.Size(40, 22)
        Me.Txt_35.TabIndex = 13
        Me.Txt_35.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_30
        '
        Me.Txt_30.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Txt_30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txt_30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_30.ForeColor = System.Drawing.Color.DarkRed
        Me.Txt_30.Location = New System.Drawing.Point(204, 66)
        Me.Txt_30.Name = "Txt_30"
        Me.Txt_30.ReadOnly = True
        Me.Txt_30.Size = New System.Drawing.Size(40, 22)
        Me.Txt_30.TabIndex = 3
        Me.Txt_30.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_25
        '
        Me.Txt_25.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Txt_25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txt_25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_25.ForeColor = System.Drawing.Color.DarkRed
        Me.Txt_25.Location = New System.Drawing.Point(160, 114)
        Me.Txt_25.Name = "Txt_25"
        Me.Txt_25.ReadOnly = True
        Me.Txt_25.Size = New System.Drawing.Size(40, 22)
        Me.Txt_25.TabIndex = 12
        Me.Txt_25.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_15
        '
        Me.Txt_15.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Txt_15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txt_15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_15.ForeColor = System.Drawing.Color.DarkRed
        Me.Txt_15.Location = New System.Drawing.Point(116, 114)
        Me.Txt_15.Name = "Txt_15"
        Me.Txt_15.ReadOnly = True
        Me.Txt_15.Size = New System.Drawing.Size(40, 22)
        Me.Txt_15.TabIndex = 11
        Me.Txt_15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_HZ
        '
        Me.Txt_HZ.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Txt_HZ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txt_HZ.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_HZ.ForeColor = System.Drawing.Color.DarkRed
        Me.Txt_HZ.Location = New System.Drawing.Point(208, 160)
        Me.Txt_HZ.Name = "Txt_HZ"
        Me.Txt_HZ.ReadOnly = True
        Me.Txt_HZ.Size = New System.Drawing.Size(40, 22)
        Me.Txt_HZ.TabIndex = 24
        Me.Txt_HZ.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_00
        '
        Me.Txt_00.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Txt_00.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txt_00.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_00.ForeColor = System.Drawing.Color.DarkRed
        Me.Txt_00.Location = New System.Drawing.Point(512, 66)
        Me.Txt_00.Name = "Txt_00"
        Me.Txt_00.ReadOnly = True
        Me.Txt_00.Size = New System.Drawing.Size(40, 22)
        Me.Txt_00.TabIndex = 10
        Me.Txt_00.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_PZ
        '
        Me.Txt_PZ.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Txt_PZ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txt_PZ.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_PZ.ForeColor = System.Drawing.Color.DarkRed
        Me.Txt_PZ.Location = New System.Drawing.Point(298, 160)
        Me.Txt_PZ.Name = "Txt_PZ"
        Me.Txt_PZ.ReadOnly = True
        Me.Txt_PZ.Size = New System.Drawing.Size(40, 22)
        Me.Txt_PZ.TabIndex = 22
        Me.Txt_PZ.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_05
        '
        Me.Txt_05.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Txt_05.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txt_05.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_05.ForeColor = System.Drawing.Color.DarkRed
        Me.Txt_05.Location = New System.Drawing.Point(71, 66)
        Me.Txt_05.Name = "Txt_05"
        Me.Txt_05.ReadOnly = True
        Me.Txt_05.Size = New System.Drawing.Size(40, 22)
        Me.Txt_05.TabIndex = 0
        Me.Txt_05.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(70, 314)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(486, 13)
        Me.Label3.TabIndex = 21
        Me.Label3.Text = "The HZ ""Hard Zero"" key functions ONLY for sequences using FPS or IAC 2014 onwards" & _
    " Raw Marks."
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(78, 329)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(471, 13)
        Me.Label11.TabIndex = 20
        Me.Label11.Text = "The PZ ""Perception Zero"" key functions ONLY for pre-2023 sequences using the Fair" & _
    "Play System."
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(78, 343)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(463, 13)
        Me.Label5.TabIndex = 22
        Me.Label5.Text = "The CA ""Conference Average"" key should be used ONLY for sequences set for IAC Raw" & _
    " Marks."
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(22, 314)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(52, 13)
        Me.Label4.TabIndex = 19
        Me.Label4.Text = "Notes ●"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(59, 328)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(15, 13)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "●"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(59, 342)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(15, 13)
        Me.Label12.TabIndex = 17
        Me.Label12.Text = "●"
        '
        'Btn_Save
        '
        Me.Btn_Save.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Save.Image = CType(resources.GetObject("Btn_Save.Image"), System.Drawing.Image)
        Me.Btn_Save.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Btn_Save.Location = New System.Drawing.Point(21, 99)
        Me.Btn_Save.Name = "Btn_Save"
        Me.Btn_Save.Size = New System.Drawing.Size(84, 44)
        Me.Btn_Save.TabIndex = 26
        Me.Btn_Save.Text = "Save and " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "close the Form"
        Me.Btn_Save.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Btn_Save.UseVisualStyleBackColor = True
        '
        'Btn_ResetUK
        '
        Me.Btn_ResetUK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_ResetUK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_ResetUK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn_ResetUK.Image = CType(resources.GetObject("Btn_ResetUK.Image"), System.Drawing.Image)
        Me.Btn_ResetUK.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Btn_ResetUK.Location = New System.Drawing.Point(21, 145)
        Me.Btn_ResetUK.Name = "Btn_ResetUK"
        Me.Btn_ResetUK.Size = New System.Drawing.Size(84, 44)
        Me.Btn_ResetUK.TabIndex = 25
        Me.Btn_ResetUK.Text = "Use the  " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "UK keyboard"
        Me.Btn_ResetUK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Btn_ResetUK.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(71, 28)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(460, 13)
        Me.Label14.TabIndex = 27
        Me.Label14.Text = "1: Click below in the textbox of the mark to change      2: Press the new key     " & _
    " 3: Close the form"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(23, 105)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(284, 13)
        Me.Label9.TabIndex = 24
        Me.Label9.Text = "The standard UK keyboard key designations are:"
        '
        'Panel_Keys
        '
        Me.Panel_Keys.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel_Keys.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Keys.Controls.Add(Me.PictureBox2)
        Me.Panel_Keys.Controls.Add(Me.Txt_PZ)
        Me.Panel_Keys.Controls.Add(Me.Txt_HZ)
        Me.Panel_Keys.Controls.Add(Me.Txt_AV)
        Me.Panel_Keys.Controls.Add(Me.Txt_15)
        Me.Panel_Keys.Controls.Add(Me.Txt_25)
        Me.Panel_Keys.Controls.Add(Me.Txt_CA)
        Me.Panel_Keys.Controls.Add(Me.Txt_Tn)
        Me.Panel_Keys.Controls.Add(Me.Txt_35)
        Me.Panel_Keys.Controls.Add(Me.Txt_95)
        Me.Panel_Keys.Controls.Add(Me.Txt_45)
        Me.Panel_Keys.Controls.Add(Me.Txt_75)
        Me.Panel_Keys.Controls.Add(Me.Txt_65)
        Me.Panel_Keys.Controls.Add(Me.Txt_55)
        Me.Panel_Keys.Controls.Add(Me.Label10)
        Me.Panel_Keys.Controls.Add(Me.Label14)
        Me.Panel_Keys.Controls.Add(Me.Txt_85)
        Me.Panel_Keys.Controls.Add(Me.Txt_40)
        Me.Panel_Keys.Controls.Add(Me.Txt_90)
        Me.Panel_Keys.Controls.Add(Me.Txt_80)
        Me.Panel_Keys.Controls.Add(Me.Txt_05)
        Me.Panel_Keys.Controls.Add(Me.Txt_70)
        Me.Panel_Keys.Controls.Add(Me.Lab_PZ)
        Me.Panel_Keys.Controls.Add(Me.Txt_00)
        Me.Panel_Keys.Controls.Add(Me.Label13)
        Me.Panel_Keys.Controls.Add(Me.Txt_60)
        Me.Panel_Keys.Controls.Add(Me.Txt_50)
        Me.Panel_Keys.Controls.Add(Me.Txt_30)
        Me.Panel_Keys.Controls.Add(Me.Txt_20)
        Me.Panel_Keys.Controls.Add(Me.Txt_10)
        Me.Panel_Keys.Controls.Add(Me.Btn_Save)
        Me.Panel_Keys.Controls.Add(Me.Label27)
        Me.Panel_Keys.Controls.Add(Me.Btn_ResetUK)
        Me.Panel_Keys.Controls.Add(Me.Lab_70)
        Me.Panel_Keys.Controls.Add(Me.Lab_80)
        Me.Panel_Keys.Controls.Add(Me.Label25)
        Me.Panel_Keys.Controls.Add(Me.Lab_60)
        Me.Panel_Keys.Controls.Add(Me.Lab_50)
        Me.Panel_Keys.Controls.Add(Me.Lab_Tn)
        Me.Panel_Keys.Controls.Add(Me.Lab_90)
        Me.Panel_Keys.Controls.Add(Me.Lab_40)
        Me.Panel_Keys.Controls.Add(Me.Lab_00)
        Me.Panel_Keys.Controls.Add(Me.Lab_AV)
        Me.Panel_Keys.Controls.Add(Me.Lab_15)
        Me.Panel_Keys.Controls.Add(Me.Lab_30)
        Me.Panel_Keys.Controls.Add(Me.Lab_45)
        Me.Panel_Keys.Controls.Add(Me.Lab_55)
        Me.Panel_Keys.Controls.Add(Me.Lab_95)
        Me.Panel_Keys.Controls.Add(Me.Lab_35)
        Me.Panel_Keys.Controls.Add(Me.Lab_HZ)
        Me.Panel_Keys.Controls.Add(Me.Lab_25)
        Me.Panel_Keys.Controls.Add(Me.Lab_20)
        Me.Panel_Keys.Controls.Add(Me.Lab_05)
        Me.Panel_Keys.Controls.Add(Me.Lab_85)
        Me.Panel_Keys.Controls.Add(Me.Lab_65)
        Me.Panel_Keys.Controls.Add(Me.Lab_10)
        Me.Panel_Keys.Controls.Add(Me.Lab_75)
        Me.Panel_Keys.Controls.Add(Me.Label15)
        Me.Panel_Keys.Location = New System.Drawing.Point(-4, 367)
        Me.Panel_Keys.Name = "Panel_Keys"
        Me.Panel_Keys.Size = New System.Drawing.Size(604, 218)
        Me.Panel_Keys.TabIndex = 31
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(347, 149)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(16, 9)
        Me.PictureBox2.TabIndex = 35
        Me.PictureBox2.TabStop = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(68, 11)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(341, 13)
        Me.Label10.TabIndex = 32
        Me.Label10.Text = "To change the dedicated key-press DRARATIA uses for a mark:"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Firebrick
        Me.Label15.Location = New System.Drawing.Point(345, 147)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(241, 39)
        Me.Label15.TabIndex = 34
        Me.Label15.Text = "      The CIVA Perception Zero (PZ) grade is not" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "used from 2023 onward. Press " & _
    "the Spacebar here" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to turn the PZ Off, or use the 'X' key to set it On."
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Frm_KeyMarkSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Ivory
        Me.ClientSize = New System.Drawing.Size(592, 566)
        Me.Controls.Add(Me.Panel_Keys)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "Frm_KeyMarkSettings"
        Me.Text = "    The DRARATIA single key-press Keyboard settings for entering Pilots marks"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Keys.ResumeLayout(False)
        Me.Panel_Keys.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label8 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Lab_Tn As Label
    Friend WithEvents Txt_AV As TextBox
    Friend WithEvents Lab_AV As Label
    Friend WithEvents Lab_95 As Label
    Friend WithEvents Txt_CA As TextBox
    Friend WithEvents Lab_90 As Label
    Friend WithEvents Lab_85 As Label
    Friend WithEvents Lab_80 As Label
    Friend WithEvents Lab_75 As Label
    Friend WithEvents Lab_70 As Label
    Friend WithEvents Lab_65 As Label
    Friend WithEvents Lab_60 As Label
    Friend WithEvents Lab_55 As Label
    Friend WithEvents Lab_50 As Label
    Friend WithEvents Lab_45 As Label
    Friend WithEvents Lab_40 As Label
    Friend WithEvents Lab_35 As Label
    Friend WithEvents Lab_30 As Label
    Friend WithEvents Lab_25 As Label
    Friend WithEvents Lab_20 As Label
    Friend WithEvents Lab_15 As Label
    Friend WithEvents Lab_10 As Label
    Friend WithEvents Lab_05 As Label
    Friend WithEvents Lab_HZ As Label
    Friend WithEvents Lab_00 As Label
    Friend WithEvents Lab_PZ As Label
    Friend WithEvents Txt_20 As TextBox
    Friend WithEvents Txt_10 As TextBox
    Friend WithEvents Txt_Tn As TextBox
    Friend WithEvents Txt_95 As TextBox
    Friend WithEvents Txt_90 As TextBox
    Friend WithEvents Txt_85 As TextBox
    Friend WithEvents Txt_80 As TextBox
    Friend WithEvents Txt_75 As TextBox
    Friend WithEvents Txt_70 As TextBox
    Friend WithEvents Txt_65 As TextBox
    Friend WithEvents Txt_60 As TextBox
    Friend WithEvents Txt_55 As TextBox
    Friend WithEvents Txt_50 As TextBox
    Friend WithEvents Txt_45 As TextBox
    Friend WithEvents Txt_40 As TextBox
    Friend WithEvents Txt_35 As TextBox
    Friend WithEvents Txt_30 As TextBox
    Friend WithEvents Txt_25 As TextBox
    Friend WithEvents Txt_15 As TextBox
    Friend WithEvents Txt_HZ As TextBox
    Friend WithEvents Txt_00 As TextBox
    Friend WithEvents Txt_PZ As TextBox
    Friend WithEvents Txt_05 As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Btn_Save As Button
    Friend WithEvents Btn_ResetUK As Button
    Friend WithEvents Label9 As Label
    Friend WithEvents Panel_Keys As Panel
    Friend WithEvents Label10 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents PictureBox2 As PictureBox
End Class
