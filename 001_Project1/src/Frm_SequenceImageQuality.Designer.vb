<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_SequenceImageQuality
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_SequenceImageQuality))
        Me.Lab_Contrast = New System.Windows.Forms.Label()
        Me.Lab_Brightness = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Btn_SaveClose = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.NUD_Brightness = New System.Windows.Forms.NumericUpDown()
        Me.NUD_Contrast = New System.Windows.Forms.NumericUpDown()
        Me.Btn_DefaultBrtCon = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Lab_ScreenSize = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.NUD_Top = New System.Windows.Forms.NumericUpDown()
        Me.NUD_Left = New System.Windows.Forms.NumericUpDown()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Btn_DefaultWideHigh = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.NUD_Height = New System.Windows.Forms.NumericUpDown()
        Me.NUD_Width = New System.Windows.Forms.NumericUpDown()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Pan_1 = New System.Windows.Forms.Panel()
        Me.Rad_150 = New System.Windows.Forms.RadioButton()
        Me.Rad_125 = New System.Windows.Forms.RadioButton()
        Me.Rad_175 = New System.Windows.Forms.RadioButton()
        Me.Rad_100 = New System.Windows.Forms.RadioButton()
        Me.Rad_200 = New System.Windows.Forms.RadioButton()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Pan_2 = New System.Windows.Forms.Panel()
        Me.Chk_1 = New System.Windows.Forms.CheckBox()
        Me.Chk_2 = New System.Windows.Forms.CheckBox()
        CType(Me.NUD_Brightness, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_Contrast, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_Top, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_Left, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_Height, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_Width, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pan_1.SuspendLayout()
        Me.Pan_2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Lab_Contrast
        '
        Me.Lab_Contrast.AutoSize = True
        Me.Lab_Contrast.BackColor = System.Drawing.Color.Transparent
        Me.Lab_Contrast.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lab_Contrast.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_Contrast.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_Contrast.Location = New System.Drawing.Point(177, 170)
        Me.Lab_Contrast.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lab_Contrast.Name = "Lab_Contrast"
        Me.Lab_Contrast.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lab_Contrast.Size = New System.Drawing.Size(52, 15)
        Me.Lab_Contrast.TabIndex = 598
        Me.Lab_Contrast.Text = "Contrast"
        '
        'Lab_Brightness
        '
        Me.Lab_Brightness.AutoSize = True
        Me.Lab_Brightness.BackColor = System.Drawing.Color.Transparent
        Me.Lab_Brightness.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lab_Brightness.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_Brightness.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_Brightness.Location = New System.Drawing.Point(27, 170)
        Me.Lab_Brightness.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lab_Brightness.Name = "Lab_Brightness"
        Me.Lab_Brightness.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lab_Brightness.Size = New System.Drawing.Size(65, 15)
        Me.Lab_Brightness.TabIndex = 597
        Me.Lab_Brightness.Text = "Brightness"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.SeaShell
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label1.Location = New System.Drawing.Point(7, 28)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Padding = New System.Windows.Forms.Padding(4, 0, 0, 0)
        Me.Label1.Size = New System.Drawing.Size(399, 81)
        Me.Label1.TabIndex = 546
        Me.Label1.Text = resources.GetString("Label1.Text")
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.SeaShell
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label2.Location = New System.Drawing.Point(7, 113)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Padding = New System.Windows.Forms.Padding(4, 0, 0, 0)
        Me.Label2.Size = New System.Drawing.Size(332, 17)
        Me.Label2.TabIndex = 546
        Me.Label2.Text = "The default values for 'normal' use are - 5 and + 5."
        '
        'Btn_SaveClose
        '
        Me.Btn_SaveClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_SaveClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_SaveClose.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn_SaveClose.Image = My.Resources.Resources.disk_green14
        Me.Btn_SaveClose.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_SaveClose.Location = New System.Drawing.Point(10, 663)
        Me.Btn_SaveClose.Margin = New System.Windows.Forms.Padding(1)
        Me.Btn_SaveClose.Name = "Btn_SaveClose"
        Me.Btn_SaveClose.Size = New System.Drawing.Size(143, 27)
        Me.Btn_SaveClose.TabIndex = 599
        Me.Btn_SaveClose.Text = "Save and Close"
        Me.Btn_SaveClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Btn_SaveClose, "Save the above values and Exit")
        Me.Btn_SaveClose.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.SeaShell
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label4.Location = New System.Drawing.Point(11, 7)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(198, 18)
        Me.Label4.TabIndex = 600
        Me.Label4.Text = "Screen Geometry factors"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.SeaShell
        Me.Label5.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label5.Location = New System.Drawing.Point(11, 31)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(364, 48)
        Me.Label5.TabIndex = 600
        Me.Label5.Text = "If you have a screen resolution higher than HD (1,920 x 1,080)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "or have a Display Scale (Settings " & _
    "-> Display -> Scale) higher" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "than 100% you may need to revise one of the factors below." &
    ""
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.SeaShell
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label7.Location = New System.Drawing.Point(7, 5)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Padding = New System.Windows.Forms.Padding(4, 0, 0, 0)
        Me.Label7.Size = New System.Drawing.Size(302, 18)
        Me.Label7.TabIndex = 546
        Me.Label7.Text = "Image Brightness and Contrast factors"
        '
        'NUD_Brightness
        '
        Me.NUD_Brightness.BackColor = System.Drawing.Color.Ivory
        Me.NUD_Brightness.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUD_Brightness.Location = New System.Drawing.Point(100, 164)
        Me.NUD_Brightness.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.NUD_Brightness.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NUD_Brightness.Minimum = New Decimal(New Integer() {10, 0, 0, -2147483648})
        Me.NUD_Brightness.Name = "NUD_Brightness"
        Me.NUD_Brightness.Size = New System.Drawing.Size(59, 24)
        Me.NUD_Brightness.TabIndex = 605
        Me.NUD_Brightness.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUD_Brightness.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NUD_Contrast
        '
        Me.NUD_Contrast.BackColor = System.Drawing.Color.Ivory
        Me.NUD_Contrast.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUD_Contrast.Location = New System.Drawing.Point(243, 164)
        Me.NUD_Contrast.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.NUD_Contrast.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NUD_Contrast.Minimum = New Decimal(New Integer() {10, 0, 0, -2147483648})
        Me.NUD_Contrast.Name = "NUD_Contrast"
        Me.NUD_Contrast.Size = New System.Drawing.Size(59, 24)
        Me.NUD_Contrast.TabIndex = 605
        Me.NUD_Contrast.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUD_Contrast.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Btn_DefaultBrtCon
        '
        Me.Btn_DefaultBrtCon.Location = New System.Drawing.Point(331, 162)
        Me.Btn_DefaultBrtCon.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Btn_DefaultBrtCon.Name = "Btn_DefaultBrtCon"
        Me.Btn_DefaultBrtCon.Size = New System.Drawing.Size(100, 27)
        Me.Btn_DefaultBrtCon.TabIndex = 606
        Me.Btn_DefaultBrtCon.Text = "Set defaults"
        Me.Btn_DefaultBrtCon.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.SeaShell
        Me.Label10.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label10.Location = New System.Drawing.Point(20, 154)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(351, 32)
        Me.Label10.TabIndex = 600
        Me.Label10.Text = "Ex-2:  If your display resolution (see above) is 2,880 x 1,620" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "then select and set Disp" & _
    "lay Resolution Factors of 150%"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.SeaShell
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Location = New System.Drawing.Point(12, 14)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(418, 141)
        Me.Panel1.TabIndex = 608
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.SeaShell
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.Lab_ScreenSize)
        Me.Panel2.Controls.Add(Me.PictureBox1)
        Me.Panel2.Location = New System.Drawing.Point(12, 210)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(418, 202)
        Me.Panel2.TabIndex = 609
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.SeaShell
        Me.Label9.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label9.Location = New System.Drawing.Point(20, 117)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(380, 32)
        Me.Label9.TabIndex = 600
        Me.Label9.Text = "Ex-1:  If your Windows Settings Display text Scale is set to 125%" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "then select and  set the scale " & _
    "factor adjustment to 125%"
        '
        'Lab_ScreenSize
        '
        Me.Lab_ScreenSize.AutoSize = True
        Me.Lab_ScreenSize.BackColor = System.Drawing.Color.Transparent
        Me.Lab_ScreenSize.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_ScreenSize.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_ScreenSize.Location = New System.Drawing.Point(39, 89)
        Me.Lab_ScreenSize.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lab_ScreenSize.Name = "Lab_ScreenSize"
        Me.Lab_ScreenSize.Size = New System.Drawing.Size(240, 18)
        Me.Lab_ScreenSize.TabIndex = 600
        Me.Lab_ScreenSize.Text = "Your screen size: (set in code)"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(16, 90)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(21, 20)
        Me.PictureBox1.TabIndex = 607
        Me.PictureBox1.TabStop = False
        '
        'NUD_Top
        '
        Me.NUD_Top.BackColor = System.Drawing.Color.Ivory
        Me.NUD_Top.DecimalPlaces = 2
        Me.NUD_Top.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUD_Top.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.NUD_Top.Location = New System.Drawing.Point(224, 39)
        Me.NUD_Top.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.NUD_Top.Maximum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NUD_Top.Minimum = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.NUD_Top.Name = "NUD_Top"
        Me.NUD_Top.Size = New System.Drawing.Size(68, 24)
        Me.NUD_Top.TabIndex = 603
        Me.NUD_Top.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUD_Top.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NUD_Left
        '
        Me.NUD_Left.BackColor = System.Drawing.Color.Ivory
        Me.NUD_Left.DecimalPlaces = 2
        Me.NUD_Left.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUD_Left.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.NUD_Left.Location = New System.Drawing.Point(81, 39)
        Me.NUD_Left.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.NUD_Left.Maximum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NUD_Left.Minimum = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.NUD_Left.Name = "NUD_Left"
        Me.NUD_Left.Size = New System.Drawing.Size(68, 24)
        Me.NUD_Left.TabIndex = 603
        Me.NUD_Left.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUD_Left.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(8, 7)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(24, 25)
        Me.PictureBox2.TabIndex = 607
        Me.PictureBox2.TabStop = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(32, 46)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(27, 15)
        Me.Label13.TabIndex = 604
        Me.Label13.Text = "Left"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(168, 46)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(28, 15)
        Me.Label14.TabIndex = 604
        Me.Label14.Text = "Top"
        '
        'Btn_DefaultWideHigh
        '
        Me.Btn_DefaultWideHigh.Location = New System.Drawing.Point(312, 68)
        Me.Btn_DefaultWideHigh.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Btn_DefaultWideHigh.Name = "Btn_DefaultWideHigh"
        Me.Btn_DefaultWideHigh.Size = New System.Drawing.Size(100, 27)
        Me.Btn_DefaultWideHigh.TabIndex = 606
        Me.Btn_DefaultWideHigh.Text = "Set defaults"
        Me.Btn_DefaultWideHigh.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(168, 75)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(43, 15)
        Me.Label6.TabIndex = 604
        Me.Label6.Text = "Height"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(32, 75)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(38, 15)
        Me.Label3.TabIndex = 604
        Me.Label3.Text = "Width"
        '
        'NUD_Height
        '
        Me.NUD_Height.BackColor = System.Drawing.Color.Ivory
        Me.NUD_Height.DecimalPlaces = 2
        Me.NUD_Height.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUD_Height.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.NUD_Height.Location = New System.Drawing.Point(224, 69)
        Me.NUD_Height.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.NUD_Height.Maximum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NUD_Height.Minimum = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.NUD_Height.Name = "NUD_Height"
        Me.NUD_Height.Size = New System.Drawing.Size(68, 24)
        Me.NUD_Height.TabIndex = 603
        Me.NUD_Height.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUD_Height.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NUD_Width
        '
        Me.NUD_Width.BackColor = System.Drawing.Color.Ivory
        Me.NUD_Width.DecimalPlaces = 2
        Me.NUD_Width.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUD_Width.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.NUD_Width.Location = New System.Drawing.Point(81, 69)
        Me.NUD_Width.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.NUD_Width.Maximum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NUD_Width.Minimum = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.NUD_Width.Name = "NUD_Width"
        Me.NUD_Width.Size = New System.Drawing.Size(68, 24)
        Me.NUD_Width.TabIndex = 603
        Me.NUD_Width.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUD_Width.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(32, 11)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(327, 16)
        Me.Label8.TabIndex = 604
        Me.Label8.Text = "Grab rectangle left-top corner, width and height factors:"
        '
        'Pan_1
        '
        Me.Pan_1.BackColor = System.Drawing.Color.Honeydew
        Me.Pan_1.Controls.Add(Me.Label8)
        Me.Pan_1.Controls.Add(Me.NUD_Width)
        Me.Pan_1.Controls.Add(Me.NUD_Height)
        Me.Pan_1.Controls.Add(Me.Label3)
        Me.Pan_1.Controls.Add(Me.Label6)
        Me.Pan_1.Controls.Add(Me.Btn_DefaultWideHigh)
        Me.Pan_1.Controls.Add(Me.Label14)
        Me.Pan_1.Controls.Add(Me.Label13)
        Me.Pan_1.Controls.Add(Me.PictureBox2)
        Me.Pan_1.Controls.Add(Me.NUD_Left)
        Me.Pan_1.Controls.Add(Me.NUD_Top)
        Me.Pan_1.Location = New System.Drawing.Point(11, 548)
        Me.Pan_1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Pan_1.Name = "Pan_1"
        Me.Pan_1.Size = New System.Drawing.Size(419, 110)
        Me.Pan_1.TabIndex = 611
        '
        'Rad_150
        '
        Me.Rad_150.AutoSize = True
        Me.Rad_150.Location = New System.Drawing.Point(179, 34)
        Me.Rad_150.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Rad_150.Name = "Rad_150"
        Me.Rad_150.Size = New System.Drawing.Size(61, 20)
        Me.Rad_150.TabIndex = 610
        Me.Rad_150.TabStop = True
        Me.Rad_150.Text = "150%"
        Me.Rad_150.UseVisualStyleBackColor = True
        '
        'Rad_125
        '
        Me.Rad_125.AutoSize = True
        Me.Rad_125.Location = New System.Drawing.Point(97, 34)
        Me.Rad_125.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Rad_125.Name = "Rad_125"
        Me.Rad_125.Size = New System.Drawing.Size(61, 20)
        Me.Rad_125.TabIndex = 610
        Me.Rad_125.TabStop = True
        Me.Rad_125.Text = "125%"
        Me.Rad_125.UseVisualStyleBackColor = True
        '
        'Rad_175
        '
        Me.Rad_175.AutoSize = True
        Me.Rad_175.Location = New System.Drawing.Point(260, 34)
        Me.Rad_175.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Rad_175.Name = "Rad_175"
        Me.Rad_175.Size = New System.Drawing.Size(61, 20)
        Me.Rad_175.TabIndex = 610
        Me.Rad_175.TabStop = True
        Me.Rad_175.Text = "175%"
        Me.Rad_175.UseVisualStyleBackColor = True
        '
        'Rad_100
        '
        Me.Rad_100.AutoSize = True
        Me.Rad_100.Location = New System.Drawing.Point(16, 34)
        Me.Rad_100.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Rad_100.Name = "Rad_100"
        Me.Rad_100.Size = New System.Drawing.Size(61, 20)
        Me.Rad_100.TabIndex = 610
        Me.Rad_100.TabStop = True
        Me.Rad_100.Text = "100%"
        Me.Rad_100.UseVisualStyleBackColor = True
        '
        'Rad_200
        '
        Me.Rad_200.AutoSize = True
        Me.Rad_200.Location = New System.Drawing.Point(341, 34)
        Me.Rad_200.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Rad_200.Name = "Rad_200"
        Me.Rad_200.Size = New System.Drawing.Size(61, 20)
        Me.Rad_200.TabIndex = 610
        Me.Rad_200.TabStop = True
        Me.Rad_200.Text = "200%"
        Me.Rad_200.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(12, 10)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(234, 16)
        Me.Label11.TabIndex = 604
        Me.Label11.Text = "Standard on-screen text scale values -"
        '
        'Pan_2
        '
        Me.Pan_2.BackColor = System.Drawing.Color.Honeydew
        Me.Pan_2.Controls.Add(Me.Label11)
        Me.Pan_2.Controls.Add(Me.Rad_200)
        Me.Pan_2.Controls.Add(Me.Rad_100)
        Me.Pan_2.Controls.Add(Me.Rad_175)
        Me.Pan_2.Controls.Add(Me.Rad_125)
        Me.Pan_2.Controls.Add(Me.Rad_150)
        Me.Pan_2.Location = New System.Drawing.Point(12, 447)
        Me.Pan_2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Pan_2.Name = "Pan_2"
        Me.Pan_2.Size = New System.Drawing.Size(419, 68)
        Me.Pan_2.TabIndex = 611
        '
        'Chk_1
        '
        Me.Chk_1.AutoSize = True
        Me.Chk_1.Location = New System.Drawing.Point(11, 525)
        Me.Chk_1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Chk_1.Name = "Chk_1"
        Me.Chk_1.Size = New System.Drawing.Size(349, 20)
        Me.Chk_1.TabIndex = 0
        Me.Chk_1.Text = "For Display Resolution Factor adjustments use these -"
        Me.Chk_1.UseVisualStyleBackColor = True
        '
        'Chk_2
        '
        Me.Chk_2.AutoSize = True
        Me.Chk_2.Location = New System.Drawing.Point(12, 422)
        Me.Chk_2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Chk_2.Name = "Chk_2"
        Me.Chk_2.Size = New System.Drawing.Size(360, 20)
        Me.Chk_2.TabIndex = 0
        Me.Chk_2.Text = "Or for Display Text Scale adjustments use one of these -"
        Me.Chk_2.UseVisualStyleBackColor = True
        '
        'Frm_SequenceImageQuality
        '
        Me.AcceptButton = Me.Btn_SaveClose
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(441, 698)
        Me.Controls.Add(Me.Chk_2)
        Me.Controls.Add(Me.Chk_1)
        Me.Controls.Add(Me.Pan_2)
        Me.Controls.Add(Me.Pan_1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Btn_DefaultBrtCon)
        Me.Controls.Add(Me.NUD_Contrast)
        Me.Controls.Add(Me.NUD_Brightness)
        Me.Controls.Add(Me.Btn_SaveClose)
        Me.Controls.Add(Me.Lab_Contrast)
        Me.Controls.Add(Me.Lab_Brightness)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "Frm_SequenceImageQuality"
        Me.Text = "   Sequence Image Save Quality and Geometry Factors"
        CType(Me.NUD_Brightness, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_Contrast, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_Top, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_Left, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_Height, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_Width, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pan_1.ResumeLayout(False)
        Me.Pan_1.PerformLayout()
        Me.Pan_2.ResumeLayout(False)
        Me.Pan_2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents Lab_Contrast As Label
    Public WithEvents Lab_Brightness As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Btn_SaveClose As Button
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents NUD_Brightness As NumericUpDown
    Friend WithEvents NUD_Contrast As NumericUpDown
    Friend WithEvents Btn_DefaultBrtCon As Button
    Friend WithEvents Label10 As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Label9 As Label
    Friend WithEvents Lab_ScreenSize As Label
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents NUD_Top As NumericUpDown
    Friend WithEvents NUD_Left As NumericUpDown
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents Label13 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Btn_DefaultWideHigh As Button
    Friend WithEvents Label6 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents NUD_Height As NumericUpDown
    Friend WithEvents NUD_Width As NumericUpDown
    Friend WithEvents Label8 As Label
    Friend WithEvents Pan_1 As Panel
    Friend WithEvents Rad_150 As RadioButton
    Friend WithEvents Rad_125 As RadioButton
    Friend WithEvents Rad_175 As RadioButton
    Friend WithEvents Rad_100 As RadioButton
    Friend WithEvents Rad_200 As RadioButton
    Friend WithEvents Label11 As Label
    Friend WithEvents Pan_2 As Panel
    Friend WithEvents Chk_1 As CheckBox
    Friend WithEvents Chk_2 As CheckBox
End Class
