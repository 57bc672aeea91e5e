<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_FPS_ContestDefaults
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_FPS_ContestDefaults))
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Lab_SF0 = New System.Windows.Forms.Label()
        Me.Lab_FPS2FigConfLo = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Lab_SF1 = New System.Windows.Forms.Label()
        Me.Lab_FPS2SeqConfLo = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Lab_SF2 = New System.Windows.Forms.Label()
        Me.Lab_SF6 = New System.Windows.Forms.Label()
        Me.Lab_MinGrp = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Lab_SF3 = New System.Windows.Forms.Label()
        Me.Lab_SF7 = New System.Windows.Forms.Label()
        Me.Lab_Recalc = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Lab_SF4 = New System.Windows.Forms.Label()
        Me.Lab_SF8 = New System.Windows.Forms.Label()
        Me.Lab_KnwScores = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Lab_SF5 = New System.Windows.Forms.Label()
        Me.Lab_SF9 = New System.Windows.Forms.Label()
        Me.Lab_UnkScores = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.HdrStrip_9 = New System.Windows.Forms.Label()
        Me.HdrStrip_1 = New System.Windows.Forms.Label()
        Me.Lab_FPS2FigConfHi = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Lab_FPS2SeqConfHi = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Lab_FPS1FigConf = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Lab_FPS1SeqConf = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(8, 50)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(126, 13)
        Me.Label2.TabIndex = 109
        Me.Label2.Text = "Figure confidence - lower"
        '
        'Lab_SF0
        '
        Me.Lab_SF0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_SF0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Lab_SF0.Location = New System.Drawing.Point(30, 295)
        Me.Lab_SF0.Name = "Lab_SF0"
        Me.Lab_SF0.Size = New System.Drawing.Size(252, 13)
        Me.Lab_SF0.TabIndex = 109
        Me.Lab_SF0.Text = "SF0"
        '
        'Lab_FPS2FigConfLo
        '
        Me.Lab_FPS2FigConfLo.Location = New System.Drawing.Point(251, 50)
        Me.Lab_FPS2FigConfLo.Name = "Lab_FPS2FigConfLo"
        Me.Lab_FPS2FigConfLo.Size = New System.Drawing.Size(35, 13)
        Me.Lab_FPS2FigConfLo.TabIndex = 109
        Me.Lab_FPS2FigConfLo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(15, 295)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(10, 12)
        Me.Label32.TabIndex = 109
        Me.Label32.Text = "0"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(8, 86)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(125, 13)
        Me.Label3.TabIndex = 110
        Me.Label3.Text = "Score confidence - lower"
        '
        'Lab_SF1
        '
        Me.Lab_SF1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_SF1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Lab_SF1.Location = New System.Drawing.Point(30, 311)
        Me.Lab_SF1.Name = "Lab_SF1"
        Me.Lab_SF1.Size = New System.Drawing.Size(252, 13)
        Me.Lab_SF1.TabIndex = 110
        Me.Lab_SF1.Text = "SF1"
        '
        'Lab_FPS2SeqConfLo
        '
        Me.Lab_FPS2SeqConfLo.Location = New System.Drawing.Point(251, 86)
        Me.Lab_FPS2SeqConfLo.Name = "Lab_FPS2SeqConfLo"
        Me.Lab_FPS2SeqConfLo.Size = New System.Drawing.Size(35, 13)
        Me.Lab_FPS2SeqConfLo.TabIndex = 110
        Me.Lab_FPS2SeqConfLo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(15, 311)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(10, 12)
        Me.Label33.TabIndex = 110
        Me.Label33.Text = "1"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(8, 183)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(101, 13)
        Me.Label4.TabIndex = 111
        Me.Label4.Text = "Minimum Group size"
        '
        'Lab_SF2
        '
        Me.Lab_SF2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_SF2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Lab_SF2.Location = New System.Drawing.Point(30, 327)
        Me.Lab_SF2.Name = "Lab_SF2"
        Me.Lab_SF2.Size = New System.Drawing.Size(252, 13)
        Me.Lab_SF2.TabIndex = 111
        Me.Lab_SF2.Text = "SF2"
        '
        'Lab_SF6
        '
        Me.Lab_SF6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_SF6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Lab_SF6.Location = New System.Drawing.Point(30, 391)
        Me.Lab_SF6.Name = "Lab_SF6"
        Me.Lab_SF6.Size = New System.Drawing.Size(252, 13)
        Me.Lab_SF6.TabIndex = 111
        Me.Lab_SF6.Text = "SF6"
        '
        'Lab_MinGrp
        '
        Me.Lab_MinGrp.Location = New System.Drawing.Point(255, 183)
        Me.Lab_MinGrp.Name = "Lab_MinGrp"
        Me.Lab_MinGrp.Size = New System.Drawing.Size(35, 13)
        Me.Lab_MinGrp.TabIndex = 111
        Me.Lab_MinGrp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(15, 327)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(10, 12)
        Me.Label34.TabIndex = 111
        Me.Label34.Text = "2"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(15, 391)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(10, 12)
        Me.Label35.TabIndex = 111
        Me.Label35.Text = "6"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(8, 202)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(141, 13)
        Me.Label5.TabIndex = 112
        Me.Label5.Text = "Recalculation Pilot threshold"
        '
        'Lab_SF3
        '
        Me.Lab_SF3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_SF3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Lab_SF3.Location = New System.Drawing.Point(30, 343)
        Me.Lab_SF3.Name = "Lab_SF3"
        Me.Lab_SF3.Size = New System.Drawing.Size(252, 13)
        Me.Lab_SF3.TabIndex = 112
        Me.Lab_SF3.Text = "SF3"
        '
        'Lab_SF7
        '
        Me.Lab_SF7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_SF7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Lab_SF7.Location = New System.Drawing.Point(30, 407)
        Me.Lab_SF7.Name = "Lab_SF7"
        Me.Lab_SF7.Size = New System.Drawing.Size(252, 13)
        Me.Lab_SF7.TabIndex = 112
        Me.Lab_SF7.Text = "SF7"
        '
        'Lab_Recalc
        '
        Me.Lab_Recalc.Location = New System.Drawing.Point(255, 201)
        Me.Lab_Recalc.Name = "Lab_Recalc"
        Me.Lab_Recalc.Size = New System.Drawing.Size(35, 13)
        Me.Lab_Recalc.TabIndex = 112
        Me.Lab_Recalc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(15, 343)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(10, 12)
        Me.Label36.TabIndex = 112
        Me.Label36.Text = "3"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(15, 407)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(10, 12)
        Me.Label37.TabIndex = 112
        Me.Label37.Text = "7"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(16, 218)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(200, 13)
        Me.Label6.TabIndex = 113
        Me.Label6.Text = "... with Known sequence % scores below"
        '
        'Lab_SF4
        '
        Me.Lab_SF4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_SF4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Lab_SF4.Location = New System.Drawing.Point(30, 359)
        Me.Lab_SF4.Name = "Lab_SF4"
        Me.Lab_SF4.Size = New System.Drawing.Size(252, 13)
        Me.Lab_SF4.TabIndex = 113
        Me.Lab_SF4.Text = "SF4"
        '
        'Lab_SF8
        '
        Me.Lab_SF8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_SF8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Lab_SF8.Location = New System.Drawing.Point(30, 423)
        Me.Lab_SF8.Name = "Lab_SF8"
        Me.Lab_SF8.Size = New System.Drawing.Size(252, 13)
        Me.Lab_SF8.TabIndex = 113
        Me.Lab_SF8.Text = "SF8"
        '
        'Lab_KnwScores
        '
        Me.Lab_KnwScores.Location = New System.Drawing.Point(255, 218)
        Me.Lab_KnwScores.Name = "Lab_KnwScores"
        Me.Lab_KnwScores.Size = New System.Drawing.Size(35, 13)
        Me.Lab_KnwScores.TabIndex = 113
        Me.Lab_KnwScores.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(15, 359)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(10, 12)
        Me.Label38.TabIndex = 113
        Me.Label38.Text = "4"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(15, 423)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(10, 12)
        Me.Label39.TabIndex = 113
        Me.Label39.Text = "8"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(16, 237)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(213, 13)
        Me.Label7.TabIndex = 114
        Me.Label7.Text = "... with Unknown sequence % scores below"
        '
        'Lab_SF5
        '
        Me.Lab_SF5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_SF5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Lab_SF5.Location = New System.Drawing.Point(30, 375)
        Me.Lab_SF5.Name = "Lab_SF5"
        Me.Lab_SF5.Size = New System.Drawing.Size(252, 13)
        Me.Lab_SF5.TabIndex = 114
        Me.Lab_SF5.Text = "SF5"
        '
        'Lab_SF9
        '
        Me.Lab_SF9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_SF9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Lab_SF9.Location = New System.Drawing.Point(30, 439)
        Me.Lab_SF9.Name = "Lab_SF9"
        Me.Lab_SF9.Size = New System.Drawing.Size(252, 13)
        Me.Lab_SF9.TabIndex = 114
        Me.Lab_SF9.Text = "SF9"
        '
        'Lab_UnkScores
        '
        Me.Lab_UnkScores.Location = New System.Drawing.Point(255, 237)
        Me.Lab_UnkScores.Name = "Lab_UnkScores"
        Me.Lab_UnkScores.Size = New System.Drawing.Size(35, 13)
        Me.Lab_UnkScores.TabIndex = 114
        Me.Lab_UnkScores.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(15, 375)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(10, 12)
        Me.Label40.TabIndex = 114
        Me.Label40.Text = "5"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(15, 439)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(10, 12)
        Me.Label41.TabIndex = 114
        Me.Label41.Text = "9"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HdrStrip_9
        '
        Me.HdrStrip_9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HdrStrip_9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HdrStrip_9.ForeColor = System.Drawing.Color.White
        Me.HdrStrip_9.Location = New System.Drawing.Point(-2, 2)
        Me.HdrStrip_9.Name = "HdrStrip_9"
        Me.HdrStrip_9.Size = New System.Drawing.Size(300, 23)
        Me.HdrStrip_9.TabIndex = 217
        Me.HdrStrip_9.Text = "   FPS Operating Criteria                                  Value"
        Me.HdrStrip_9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HdrStrip_1
        '
        Me.HdrStrip_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HdrStrip_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HdrStrip_1.ForeColor = System.Drawing.Color.White
        Me.HdrStrip_1.Location = New System.Drawing.Point(-2, 261)
        Me.HdrStrip_1.Name = "HdrStrip_1"
        Me.HdrStrip_1.Size = New System.Drawing.Size(300, 23)
        Me.HdrStrip_1.TabIndex = 217
        Me.HdrStrip_1.Text = "   Free Sequence SuperFamilies:"
        Me.HdrStrip_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lab_FPS2FigConfHi
        '
        Me.Lab_FPS2FigConfHi.Location = New System.Drawing.Point(251, 66)
        Me.Lab_FPS2FigConfHi.Name = "Lab_FPS2FigConfHi"
        Me.Lab_FPS2FigConfHi.Size = New System.Drawing.Size(35, 13)
        Me.Lab_FPS2FigConfHi.TabIndex = 109
        Me.Lab_FPS2FigConfHi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(8, 66)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(128, 13)
        Me.Label8.TabIndex = 109
        Me.Label8.Text = "Figure confidence - upper"
        '
        'Lab_FPS2SeqConfHi
        '
        Me.Lab_FPS2SeqConfHi.Location = New System.Drawing.Point(251, 102)
        Me.Lab_FPS2SeqConfHi.Name = "Lab_FPS2SeqConfHi"
        Me.Lab_FPS2SeqConfHi.Size = New System.Drawing.Size(35, 13)
        Me.Lab_FPS2SeqConfHi.TabIndex = 110
        Me.Lab_FPS2SeqConfHi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(8, 102)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(127, 13)
        Me.Label10.TabIndex = 110
        Me.Label10.Text = "Score confidence - upper"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(8, 34)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(262, 13)
        Me.Label11.TabIndex = 109
        Me.Label11.Text = "FPS2 - proportional FairPlay. Used from 2018"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(8, 126)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(267, 13)
        Me.Label12.TabIndex = 109
        Me.Label12.Text = "FPS - single SD FairPlay. Used until end 2017"
        '
        'Lab_FPS1FigConf
        '
        Me.Lab_FPS1FigConf.Location = New System.Drawing.Point(251, 142)
        Me.Lab_FPS1FigConf.Name = "Lab_FPS1FigConf"
        Me.Lab_FPS1FigConf.Size = New System.Drawing.Size(35, 13)
        Me.Lab_FPS1FigConf.TabIndex = 109
        Me.Lab_FPS1FigConf.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(10, 142)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(92, 13)
        Me.Label14.TabIndex = 109
        Me.Label14.Text = "Figure confidence"
        '
        'Lab_FPS1SeqConf
        '
        Me.Lab_FPS1SeqConf.Location = New System.Drawing.Point(251, 158)
        Me.Lab_FPS1SeqConf.Name = "Lab_FPS1SeqConf"
        Me.Lab_FPS1SeqConf.Size = New System.Drawing.Size(35, 13)
        Me.Lab_FPS1SeqConf.TabIndex = 110
        Me.Lab_FPS1SeqConf.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(10, 158)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(91, 13)
        Me.Label16.TabIndex = 110
        Me.Label16.Text = "Score confidence"
        '
        'Frm_FPS_ContestDefaults
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(294, 461)
        Me.Controls.Add(Me.HdrStrip_9)
        Me.Controls.Add(Me.HdrStrip_1)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Lab_FPS2FigConfHi)
        Me.Controls.Add(Me.Lab_FPS1FigConf)
        Me.Controls.Add(Me.Lab_SF0)
        Me.Controls.Add(Me.Lab_FPS2FigConfLo)
        Me.Controls.Add(Me.Label41)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.Label40)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Lab_SF1)
        Me.Controls.Add(Me.Lab_FPS2SeqConfHi)
        Me.Controls.Add(Me.Lab_FPS1SeqConf)
        Me.Controls.Add(Me.Lab_UnkScores)
        Me.Controls.Add(Me.Lab_FPS2SeqConfLo)
        Me.Controls.Add(Me.Lab_SF9)
        Me.Controls.Add(Me.Lab_SF5)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label39)
        Me.Controls.Add(Me.Lab_SF2)
        Me.Controls.Add(Me.Lab_SF6)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.Lab_MinGrp)
        Me.Controls.Add(Me.Lab_KnwScores)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.Lab_SF8)
        Me.Controls.Add(Me.Lab_SF4)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.Lab_SF3)
        Me.Controls.Add(Me.Lab_SF7)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.Lab_Recalc)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_FPS_ContestDefaults"
        Me.Text = "  CIVA FairPlay settings for this build of DRARATIA"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Lab_SF0 As System.Windows.Forms.Label
    Friend WithEvents Lab_FPS2FigConfLo As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Lab_SF1 As System.Windows.Forms.Label
    Friend WithEvents Lab_FPS2SeqConfLo As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Lab_SF2 As System.Windows.Forms.Label
    Friend WithEvents Lab_SF6 As System.Windows.Forms.Label
    Friend WithEvents Lab_MinGrp As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Lab_SF3 As System.Windows.Forms.Label
    Friend WithEvents Lab_SF7 As System.Windows.Forms.Label
    Friend WithEvents Lab_Recalc As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Lab_SF4 As System.Windows.Forms.Label
    Friend WithEvents Lab_SF8 As System.Windows.Forms.Label
    Friend WithEvents Lab_KnwScores As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Lab_SF5 As System.Windows.Forms.Label
    Friend WithEvents Lab_SF9 As System.Windows.Forms.Label
    Friend WithEvents Lab_UnkScores As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents HdrStrip_9 As System.Windows.Forms.Label
    Friend WithEvents HdrStrip_1 As System.Windows.Forms.Label
    Friend WithEvents Lab_FPS2FigConfHi As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Lab_FPS2SeqConfHi As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Lab_FPS1FigConf As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Lab_FPS1SeqConf As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
End Class
