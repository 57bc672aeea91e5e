<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_JuryAndOfficialsImport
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_JuryAndOfficialsImport))
        Me.Pan_Data = New System.Windows.Forms.Panel()
        Me.Ckb_CJ = New System.Windows.Forms.CheckBox()
        Me.Ckb_FD = New System.Windows.Forms.CheckBox()
        Me.Ckb_SD = New System.Windows.Forms.CheckBox()
        Me.Ckb_CD = New System.Windows.Forms.CheckBox()
        Me.Ckb_JP4 = New System.Windows.Forms.CheckBox()
        Me.Ckb_JP3 = New System.Windows.Forms.CheckBox()
        Me.Ckb_JP2 = New System.Windows.Forms.CheckBox()
        Me.Ckb_JP1 = New System.Windows.Forms.CheckBox()
        Me.Lab_CJnat = New System.Windows.Forms.Label()
        Me.Lab_CJb = New System.Windows.Forms.Label()
        Me.Lab_CJa = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Lab_JP4nat = New System.Windows.Forms.Label()
        Me.Lab_JP4b = New System.Windows.Forms.Label()
        Me.Lab_JP4a = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Lab_FDnat = New System.Windows.Forms.Label()
        Me.Lab_FDb = New System.Windows.Forms.Label()
        Me.Lab_FDa = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Lab_JP3nat = New System.Windows.Forms.Label()
        Me.Lab_JP3b = New System.Windows.Forms.Label()
        Me.Lab_JP3a = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Lab_SDnat = New System.Windows.Forms.Label()
        Me.Lab_SDb = New System.Windows.Forms.Label()
        Me.Lab_SDa = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Lab_JP2nat = New System.Windows.Forms.Label()
        Me.Lab_JP2b = New System.Windows.Forms.Label()
        Me.Lab_JP2a = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Lab_CDnat = New System.Windows.Forms.Label()
        Me.Lab_CDb = New System.Windows.Forms.Label()
        Me.Lab_CDa = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Lab_JP1nat = New System.Windows.Forms.Label()
        Me.Lab_JP1b = New System.Windows.Forms.Label()
        Me.Lab_JP1a = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.HdrStrip_1 = New System.Windows.Forms.Label()
        Me.Btn_ClearAll = New System.Windows.Forms.Button()
        Me.Btn_Import = New System.Windows.Forms.Button()
        Me.Btn_CheckAll = New System.Windows.Forms.Button()
        Me.Pan_Data.SuspendLayout()
        Me.SuspendLayout()
        '
        'Pan_Data
        '
        Me.Pan_Data.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Pan_Data.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pan_Data.Controls.Add(Me.Ckb_CJ)
        Me.Pan_Data.Controls.Add(Me.Ckb_FD)
        Me.Pan_Data.Controls.Add(Me.Ckb_SD)
        Me.Pan_Data.Controls.Add(Me.Ckb_CD)
        Me.Pan_Data.Controls.Add(Me.Ckb_JP4)
        Me.Pan_Data.Controls.Add(Me.Ckb_JP3)
        Me.Pan_Data.Controls.Add(Me.Ckb_JP2)
        Me.Pan_Data.Controls.Add(Me.Ckb_JP1)
        Me.Pan_Data.Controls.Add(Me.Lab_CJnat)
        Me.Pan_Data.Controls.Add(Me.Lab_CJb)
        Me.Pan_Data.Controls.Add(Me.Lab_CJa)
        Me.Pan_Data.Controls.Add(Me.Label9)
        Me.Pan_Data.Controls.Add(Me.Lab_JP4nat)
        Me.Pan_Data.Controls.Add(Me.Lab_JP4b)
        Me.Pan_Data.Controls.Add(Me.Lab_JP4a)
        Me.Pan_Data.Controls.Add(Me.Label5)
        Me.Pan_Data.Controls.Add(Me.Lab_FDnat)
        Me.Pan_Data.Controls.Add(Me.Lab_FDb)
        Me.Pan_Data.Controls.Add(Me.Lab_FDa)
        Me.Pan_Data.Controls.Add(Me.Label8)
        Me.Pan_Data.Controls.Add(Me.Lab_JP3nat)
        Me.Pan_Data.Controls.Add(Me.Lab_JP3b)
        Me.Pan_Data.Controls.Add(Me.Lab_JP3a)
        Me.Pan_Data.Controls.Add(Me.Label3)
        Me.Pan_Data.Controls.Add(Me.Lab_SDnat)
        Me.Pan_Data.Controls.Add(Me.Lab_SDb)
        Me.Pan_Data.Controls.Add(Me.Lab_SDa)
        Me.Pan_Data.Controls.Add(Me.Label7)
        Me.Pan_Data.Controls.Add(Me.Lab_JP2nat)
        Me.Pan_Data.Controls.Add(Me.Lab_JP2b)
        Me.Pan_Data.Controls.Add(Me.Lab_JP2a)
        Me.Pan_Data.Controls.Add(Me.Label2)
        Me.Pan_Data.Controls.Add(Me.Lab_CDnat)
        Me.Pan_Data.Controls.Add(Me.Lab_CDb)
        Me.Pan_Data.Controls.Add(Me.Lab_CDa)
        Me.Pan_Data.Controls.Add(Me.Label6)
        Me.Pan_Data.Controls.Add(Me.Lab_JP1nat)
        Me.Pan_Data.Controls.Add(Me.Lab_JP1b)
        Me.Pan_Data.Controls.Add(Me.Lab_JP1a)
        Me.Pan_Data.Controls.Add(Me.Label1)
        Me.Pan_Data.Controls.Add(Me.HdrStrip_1)
        Me.Pan_Data.Location = New System.Drawing.Point(8, 10)
        Me.Pan_Data.Name = "Pan_Data"
        Me.Pan_Data.Size = New System.Drawing.Size(281, 304)
        Me.Pan_Data.TabIndex = 135
        '
        'Ckb_CJ
        '
        Me.Ckb_CJ.AutoSize = True
        Me.Ckb_CJ.Location = New System.Drawing.Point(10, 267)
        Me.Ckb_CJ.Name = "Ckb_CJ"
        Me.Ckb_CJ.Size = New System.Drawing.Size(15, 14)
        Me.Ckb_CJ.TabIndex = 560
        Me.Ckb_CJ.UseVisualStyleBackColor = True
        '
        'Ckb_FD
        '
        Me.Ckb_FD.AutoSize = True
        Me.Ckb_FD.Location = New System.Drawing.Point(10, 234)
        Me.Ckb_FD.Name = "Ckb_FD"
        Me.Ckb_FD.Size = New System.Drawing.Size(15, 14)
        Me.Ckb_FD.TabIndex = 560
        Me.Ckb_FD.UseVisualStyleBackColor = True
        '
        'Ckb_SD
        '
        Me.Ckb_SD.AutoSize = True
        Me.Ckb_SD.Location = New System.Drawing.Point(10, 201)
        Me.Ckb_SD.Name = "Ckb_SD"
        Me.Ckb_SD.Size = New System.Drawing.Size(15, 14)
        Me.Ckb_SD.TabIndex = 560
        Me.Ckb_SD.UseVisualStyleBackColor = True
        '
        'Ckb_CD
        '
        Me.Ckb_CD.AutoSize = True
        Me.Ckb_CD.Location = New System.Drawing.Point(10, 168)
        Me.Ckb_CD.Name = "Ckb_CD"
        Me.Ckb_CD.Size = New System.Drawing.Size(15, 14)
        Me.Ckb_CD.TabIndex = 560
        Me.Ckb_CD.UseVisualStyleBackColor = True
        '
        'Ckb_JP4
        '
        Me.Ckb_JP4.AutoSize = True
        Me.Ckb_JP4.Location = New System.Drawing.Point(10, 135)
        Me.Ckb_JP4.Name = "Ckb_JP4"
        Me.Ckb_JP4.Size = New System.Drawing.Size(15, 14)
        Me.Ckb_JP4.TabIndex = 560
        Me.Ckb_JP4.UseVisualStyleBackColor = True
        '
        'Ckb_JP3
        '
        Me.Ckb_JP3.AutoSize = True
        Me.Ckb_JP3.Location = New System.Drawing.Point(10, 102)
        Me.Ckb_JP3.Name = "Ckb_JP3"
        Me.Ckb_JP3.Size = New System.Drawing.Size(15, 14)
        Me.Ckb_JP3.TabIndex = 560
        Me.Ckb_JP3.UseVisualStyleBackColor = True
        '
        'Ckb_JP2
        '
        Me.Ckb_JP2.AutoSize = True
        Me.Ckb_JP2.Location = New System.Drawing.Point(10, 69)
        Me.Ckb_JP2.Name = "Ckb_JP2"
        Me.Ckb_JP2.Size = New System.Drawing.Size(15, 14)
        Me.Ckb_JP2.TabIndex = 560
        Me.Ckb_JP2.UseVisualStyleBackColor = True
        '
        'Ckb_JP1
        '
        Me.Ckb_JP1.AutoSize = True
        Me.Ckb_JP1.Location = New System.Drawing.Point(10, 36)
        Me.Ckb_JP1.Name = "Ckb_JP1"
        Me.Ckb_JP1.Size = New System.Drawing.Size(15, 14)
        Me.Ckb_JP1.TabIndex = 560
        Me.Ckb_JP1.UseVisualStyleBackColor = True
        '
        'Lab_CJnat
        '
        Me.Lab_CJnat.AutoSize = True
        Me.Lab_CJnat.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_CJnat.Location = New System.Drawing.Point(243, 267)
        Me.Lab_CJnat.Name = "Lab_CJnat"
        Me.Lab_CJnat.Size = New System.Drawing.Size(29, 13)
        Me.Lab_CJnat.TabIndex = 559
        Me.Lab_CJnat.Text = "NAT"
        '
        'Lab_CJb
        '
        Me.Lab_CJb.AutoSize = True
        Me.Lab_CJb.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_CJb.Location = New System.Drawing.Point(122, 280)
        Me.Lab_CJb.Name = "Lab_CJb"
        Me.Lab_CJb.Size = New System.Drawing.Size(35, 13)
        Me.Lab_CJb.TabIndex = 559
        Me.Lab_CJb.Text = "Name"
        '
        'Lab_CJa
        '
        Me.Lab_CJa.AutoSize = True
        Me.Lab_CJa.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_CJa.Location = New System.Drawing.Point(122, 267)
        Me.Lab_CJa.Name = "Lab_CJa"
        Me.Lab_CJa.Size = New System.Drawing.Size(35, 13)
        Me.Lab_CJa.TabIndex = 559
        Me.Lab_CJa.Text = "Name"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(28, 267)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(63, 13)
        Me.Label9.TabIndex = 559
        Me.Label9.Text = "Chief Judge"
        '
        'Lab_JP4nat
        '
        Me.Lab_JP4nat.AutoSize = True
        Me.Lab_JP4nat.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_JP4nat.Location = New System.Drawing.Point(243, 135)
        Me.Lab_JP4nat.Name = "Lab_JP4nat"
        Me.Lab_JP4nat.Size = New System.Drawing.Size(29, 13)
        Me.Lab_JP4nat.TabIndex = 559
        Me.Lab_JP4nat.Text = "NAT"
        '
        'Lab_JP4b
        '
        Me.Lab_JP4b.AutoSize = True
        Me.Lab_JP4b.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_JP4b.Location = New System.Drawing.Point(122, 150)
        Me.Lab_JP4b.Name = "Lab_JP4b"
        Me.Lab_JP4b.Size = New System.Drawing.Size(35, 13)
        Me.Lab_JP4b.TabIndex = 559
        Me.Lab_JP4b.Text = "Name"
        '
        'Lab_JP4a
        '
        Me.Lab_JP4a.AutoSize = True
        Me.Lab_JP4a.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_JP4a.Location = New System.Drawing.Point(122, 135)
        Me.Lab_JP4a.Name = "Lab_JP4a"
        Me.Lab_JP4a.Size = New System.Drawing.Size(35, 13)
        Me.Lab_JP4a.TabIndex = 559
        Me.Lab_JP4a.Text = "Name"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(28, 135)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(75, 13)
        Me.Label5.TabIndex = 559
        Me.Label5.Text = "Jury member 4"
        '
        'Lab_FDnat
        '
        Me.Lab_FDnat.AutoSize = True
        Me.Lab_FDnat.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_FDnat.Location = New System.Drawing.Point(243, 234)
        Me.Lab_FDnat.Name = "Lab_FDnat"
        Me.Lab_FDnat.Size = New System.Drawing.Size(29, 13)
        Me.Lab_FDnat.TabIndex = 559
        Me.Lab_FDnat.Text = "NAT"
        '
        'Lab_FDb
        '
        Me.Lab_FDb.AutoSize = True
        Me.Lab_FDb.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_FDb.Location = New System.Drawing.Point(122, 249)
        Me.Lab_FDb.Name = "Lab_FDb"
        Me.Lab_FDb.Size = New System.Drawing.Size(35, 13)
        Me.Lab_FDb.TabIndex = 559
        Me.Lab_FDb.Text = "Name"
        '
        'Lab_FDa
        '
        Me.Lab_FDa.AutoSize = True
        Me.Lab_FDa.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_FDa.Location = New System.Drawing.Point(122, 234)
        Me.Lab_FDa.Name = "Lab_FDa"
        Me.Lab_FDa.Size = New System.Drawing.Size(35, 13)
        Me.Lab_FDa.TabIndex = 559
        Me.Lab_FDa.Text = "Name"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(28, 234)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(72, 13)
        Me.Label8.TabIndex = 559
        Me.Label8.Text = "Flight Director"
        '
        'Lab_JP3nat
        '
        Me.Lab_JP3nat.AutoSize = True
        Me.Lab_JP3nat.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_JP3nat.Location = New System.Drawing.Point(243, 102)
        Me.Lab_JP3nat.Name = "Lab_JP3nat"
        Me.Lab_JP3nat.Size = New System.Drawing.Size(29, 13)
        Me.Lab_JP3nat.TabIndex = 559
        Me.Lab_JP3nat.Text = "NAT"
        '
        'Lab_JP3b
        '
        Me.Lab_JP3b.AutoSize = True
        Me.Lab_JP3b.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_JP3b.Location = New System.Drawing.Point(122, 117)
        Me.Lab_JP3b.Name = "Lab_JP3b"
        Me.Lab_JP3b.Size = New System.Drawing.Size(35, 13)
        Me.Lab_JP3b.TabIndex = 559
        Me.Lab_JP3b.Text = "Name"
        '
        'Lab_JP3a
        '
        Me.Lab_JP3a.AutoSize = True
        Me.Lab_JP3a.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_JP3a.Location = New System.Drawing.Point(122, 102)
        Me.Lab_JP3a.Name = "Lab_JP3a"
        Me.Lab_JP3a.Size = New System.Drawing.Size(35, 13)
        Me.Lab_JP3a.TabIndex = 559
        Me.Lab_JP3a.Text = "Name"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(28, 102)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(75, 13)
        Me.Label3.TabIndex = 559
        Me.Label3.Text = "Jury member 3"
        '
        'Lab_SDnat
        '
        Me.Lab_SDnat.AutoSize = True
        Me.Lab_SDnat.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_SDnat.Location = New System.Drawing.Point(243, 201)
        Me.Lab_SDnat.Name = "Lab_SDnat"
        Me.Lab_SDnat.Size = New System.Drawing.Size(29, 13)
        Me.Lab_SDnat.TabIndex = 559
        Me.Lab_SDnat.Text = "NAT"
        '
        'Lab_SDb
        '
        Me.Lab_SDb.AutoSize = True
        Me.Lab_SDb.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_SDb.Location = New System.Drawing.Point(122, 216)
        Me.Lab_SDb.Name = "Lab_SDb"
        Me.Lab_SDb.Size = New System.Drawing.Size(35, 13)
        Me.Lab_SDb.TabIndex = 559
        Me.Lab_SDb.Text = "Name"
        '
        'Lab_SDa
        '
        Me.Lab_SDa.AutoSize = True
        Me.Lab_SDa.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_SDa.Location = New System.Drawing.Point(122, 201)
        Me.Lab_SDa.Name = "Lab_SDa"
        Me.Lab_SDa.Size = New System.Drawing.Size(35, 13)
        Me.Lab_SDa.TabIndex = 559
        Me.Lab_SDa.Text = "Name"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(28, 201)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(83, 13)
        Me.Label7.TabIndex = 559
        Me.Label7.Text = "Scoring Director"
        '
        'Lab_JP2nat
        '
        Me.Lab_JP2nat.AutoSize = True
        Me.Lab_JP2nat.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_JP2nat.Location = New System.Drawing.Point(243, 69)
        Me.Lab_JP2nat.Name = "Lab_JP2nat"
        Me.Lab_JP2nat.Size = New System.Drawing.Size(29, 13)
        Me.Lab_JP2nat.TabIndex = 559
        Me.Lab_JP2nat.Text = "NAT"
        '
        'Lab_JP2b
        '
        Me.Lab_JP2b.AutoSize = True
        Me.Lab_JP2b.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_JP2b.Location = New System.Drawing.Point(122, 82)
        Me.Lab_JP2b.Name = "Lab_JP2b"
        Me.Lab_JP2b.Size = New System.Drawing.Size(35, 13)
        Me.Lab_JP2b.TabIndex = 559
        Me.Lab_JP2b.Text = "Name"
        '
        'Lab_JP2a
        '
        Me.Lab_JP2a.AutoSize = True
        Me.Lab_JP2a.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_JP2a.Location = New System.Drawing.Point(122, 69)
        Me.Lab_JP2a.Name = "Lab_JP2a"
        Me.Lab_JP2a.Size = New System.Drawing.Size(35, 13)
        Me.Lab_JP2a.TabIndex = 559
        Me.Lab_JP2a.Text = "Name"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(28, 69)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(75, 13)
        Me.Label2.TabIndex = 559
        Me.Label2.Text = "Jury member 2"
        '
        'Lab_CDnat
        '
        Me.Lab_CDnat.AutoSize = True
        Me.Lab_CDnat.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_CDnat.Location = New System.Drawing.Point(243, 168)
        Me.Lab_CDnat.Name = "Lab_CDnat"
        Me.Lab_CDnat.Size = New System.Drawing.Size(29, 13)
        Me.Lab_CDnat.TabIndex = 559
        Me.Lab_CDnat.Text = "NAT"
        '
        'Lab_CDb
        '
        Me.Lab_CDb.AutoSize = True
        Me.Lab_CDb.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_CDb.Location = New System.Drawing.Point(122, 183)
        Me.Lab_CDb.Name = "Lab_CDb"
        Me.Lab_CDb.Size = New System.Drawing.Size(35, 13)
        Me.Lab_CDb.TabIndex = 559
        Me.Lab_CDb.Text = "Name"
        '
        'Lab_CDa
        '
        Me.Lab_CDa.AutoSize = True
        Me.Lab_CDa.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_CDa.Location = New System.Drawing.Point(122, 168)
        Me.Lab_CDa.Name = "Lab_CDa"
        Me.Lab_CDa.Size = New System.Drawing.Size(35, 13)
        Me.Lab_CDa.TabIndex = 559
        Me.Lab_CDa.Text = "Name"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(28, 168)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(83, 13)
        Me.Label6.TabIndex = 559
        Me.Label6.Text = "Contest Director"
        '
        'Lab_JP1nat
        '
        Me.Lab_JP1nat.AutoSize = True
        Me.Lab_JP1nat.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_JP1nat.Location = New System.Drawing.Point(243, 36)
        Me.Lab_JP1nat.Name = "Lab_JP1nat"
        Me.Lab_JP1nat.Size = New System.Drawing.Size(29, 13)
        Me.Lab_JP1nat.TabIndex = 559
        Me.Lab_JP1nat.Text = "NAT"
        '
        'Lab_JP1b
        '
        Me.Lab_JP1b.AutoSize = True
        Me.Lab_JP1b.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_JP1b.Location = New System.Drawing.Point(122, 51)
        Me.Lab_JP1b.Name = "Lab_JP1b"
        Me.Lab_JP1b.Size = New System.Drawing.Size(35, 13)
        Me.Lab_JP1b.TabIndex = 559
        Me.Lab_JP1b.Text = "Name"
        '
        'Lab_JP1a
        '
        Me.Lab_JP1a.AutoSize = True
        Me.Lab_JP1a.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_JP1a.Location = New System.Drawing.Point(122, 36)
        Me.Lab_JP1a.Name = "Lab_JP1a"
        Me.Lab_JP1a.Size = New System.Drawing.Size(35, 13)
        Me.Lab_JP1a.TabIndex = 559
        Me.Lab_JP1a.Text = "Name"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(28, 36)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(73, 13)
        Me.Label1.TabIndex = 559
        Me.Label1.Text = "Jury President"
        '
        'HdrStrip_1
        '
        Me.HdrStrip_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HdrStrip_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HdrStrip_1.ForeColor = System.Drawing.Color.White
        Me.HdrStrip_1.Location = New System.Drawing.Point(0, 0)
        Me.HdrStrip_1.Name = "HdrStrip_1"
        Me.HdrStrip_1.Size = New System.Drawing.Size(284, 23)
        Me.HdrStrip_1.TabIndex = 553
        Me.HdrStrip_1.Text = "  Names in "
        Me.HdrStrip_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Btn_ClearAll
        '
        Me.Btn_ClearAll.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_ClearAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_ClearAll.ForeColor = System.Drawing.Color.DarkRed
        Me.Btn_ClearAll.Image = CType(resources.GetObject("Btn_ClearAll.Image"), System.Drawing.Image)
        Me.Btn_ClearAll.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_ClearAll.Location = New System.Drawing.Point(82, 320)
        Me.Btn_ClearAll.Name = "Btn_ClearAll"
        Me.Btn_ClearAll.Size = New System.Drawing.Size(65, 25)
        Me.Btn_ClearAll.TabIndex = 137
        Me.Btn_ClearAll.Text = "Clear all"
        Me.Btn_ClearAll.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Btn_ClearAll.UseVisualStyleBackColor = True
        '
        'Btn_Import
        '
        Me.Btn_Import.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_Import.Image = CType(resources.GetObject("Btn_Import.Image"), System.Drawing.Image)
        Me.Btn_Import.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_Import.Location = New System.Drawing.Point(156, 320)
        Me.Btn_Import.Name = "Btn_Import"
        Me.Btn_Import.Size = New System.Drawing.Size(134, 25)
        Me.Btn_Import.TabIndex = 139
        Me.Btn_Import.Text = "Import checked items"
        Me.Btn_Import.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Btn_Import.UseVisualStyleBackColor = True
        '
        'Btn_CheckAll
        '
        Me.Btn_CheckAll.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_CheckAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_CheckAll.ForeColor = System.Drawing.Color.DarkRed
        Me.Btn_CheckAll.Image = CType(resources.GetObject("Btn_CheckAll.Image"), System.Drawing.Image)
        Me.Btn_CheckAll.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_CheckAll.Location = New System.Drawing.Point(7, 320)
        Me.Btn_CheckAll.Name = "Btn_CheckAll"
        Me.Btn_CheckAll.Size = New System.Drawing.Size(75, 25)
        Me.Btn_CheckAll.TabIndex = 137
        Me.Btn_CheckAll.Text = "Check all"
        Me.Btn_CheckAll.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Btn_CheckAll.UseVisualStyleBackColor = True
        '
        'Frm_JuryAndOfficialsImport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(298, 351)
        Me.Controls.Add(Me.Btn_Import)
        Me.Controls.Add(Me.Pan_Data)
        Me.Controls.Add(Me.Btn_CheckAll)
        Me.Controls.Add(Me.Btn_ClearAll)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_JuryAndOfficialsImport"
        Me.ShowIcon = False
        Me.Text = "   Import Jury members and Contest Officials"
        Me.Pan_Data.ResumeLayout(False)
        Me.Pan_Data.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Pan_Data As System.Windows.Forms.Panel
    Friend WithEvents Btn_ClearAll As System.Windows.Forms.Button
    Friend WithEvents HdrStrip_1 As System.Windows.Forms.Label
    Friend WithEvents Btn_Import As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Lab_CJa As System.Windows.Forms.Label
    Friend WithEvents Lab_JP4a As System.Windows.Forms.Label
    Friend WithEvents Lab_FDa As System.Windows.Forms.Label
    Friend WithEvents Lab_JP3a As System.Windows.Forms.Label
    Friend WithEvents Lab_SDa As System.Windows.Forms.Label
    Friend WithEvents Lab_JP2a As System.Windows.Forms.Label
    Friend WithEvents Lab_CDa As System.Windows.Forms.Label
    Friend WithEvents Lab_JP1a As System.Windows.Forms.Label
    Friend WithEvents Ckb_JP1 As System.Windows.Forms.CheckBox
    Friend WithEvents Lab_CJnat As System.Windows.Forms.Label
    Friend WithEvents Lab_JP4nat As System.Windows.Forms.Label
    Friend WithEvents Lab_FDnat As System.Windows.Forms.Label
    Friend WithEvents Lab_JP3nat As System.Windows.Forms.Label
    Friend WithEvents Lab_SDnat As System.Windows.Forms.Label
    Friend WithEvents Lab_JP2nat As System.Windows.Forms.Label
    Friend WithEvents Lab_CDnat As System.Windows.Forms.Label
    Friend WithEvents Lab_JP1nat As System.Windows.Forms.Label
    Friend WithEvents Ckb_CJ As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_FD As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_SD As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_CD As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_JP4 As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_JP3 As System.Windows.Forms.CheckBox
    Friend WithEvents Ckb_JP2 As System.Windows.Forms.CheckBox
    Friend WithEvents Lab_JP1b As System.Windows.Forms.Label
    Friend WithEvents Lab_JP2b As System.Windows.Forms.Label
    Friend WithEvents Lab_JP3b As System.Windows.Forms.Label
    Friend WithEvents Lab_JP4b As System.Windows.Forms.Label
    Friend WithEvents Lab_CDb As System.Windows.Forms.Label
    Friend WithEvents Lab_SDb As System.Windows.Forms.Label
    Friend WithEvents Lab_FDb As System.Windows.Forms.Label
    Friend WithEvents Lab_CJb As System.Windows.Forms.Label
    Friend WithEvents Btn_CheckAll As System.Windows.Forms.Button
End Class
