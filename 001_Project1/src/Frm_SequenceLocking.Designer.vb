<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_SequenceLocking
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_SequenceLocking))
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Lstv_Seq = New System.Windows.Forms.ListView()
        Me.Lock = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Sequences = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.SeqLev = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.CalcType = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.WebSheets = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.SeqNumber = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ImageList_Lock = New System.Windows.Forms.ImageList(Me.components)
        Me.Label14 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Btn_LockAll = New System.Windows.Forms.Button()
        Me.Btn_UnLockAll = New System.Windows.Forms.Button()
        Me.Btn_Exit = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Pan_Buttons = New System.Windows.Forms.Panel()
        Me.Pan_EdgeDown = New System.Windows.Forms.Panel()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Pbx_Help = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pan_Buttons.SuspendLayout()
        Me.Pan_EdgeDown.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pbx_Help, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.Honeydew
        Me.PictureBox4.BackgroundImage = CType(resources.GetObject("PictureBox4.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox4.Location = New System.Drawing.Point(674, 11)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(65, 58)
        Me.PictureBox4.TabIndex = 98
        Me.PictureBox4.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.SeaShell
        Me.PictureBox3.BackgroundImage = CType(resources.GetObject("PictureBox3.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox3.Location = New System.Drawing.Point(678, 9)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(47, 74)
        Me.PictureBox3.TabIndex = 98
        Me.PictureBox3.TabStop = False
        '
        'Lstv_Seq
        '
        Me.Lstv_Seq.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.Lstv_Seq.BackColor = System.Drawing.Color.Ivory
        Me.Lstv_Seq.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Lock, Me.Sequences, Me.SeqLev, Me.CalcType, Me.WebSheets, Me.SeqNumber})
        Me.Lstv_Seq.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lstv_Seq.FullRowSelect = True
        Me.Lstv_Seq.GridLines = True
        Me.Lstv_Seq.HideSelection = False
        Me.Lstv_Seq.LabelWrap = False
        Me.Lstv_Seq.Location = New System.Drawing.Point(12, 239)
        Me.Lstv_Seq.MultiSelect = False
        Me.Lstv_Seq.Name = "Lstv_Seq"
        Me.Lstv_Seq.Size = New System.Drawing.Size(747, 181)
        Me.Lstv_Seq.SmallImageList = Me.ImageList_Lock
        Me.Lstv_Seq.TabIndex = 1
        Me.Lstv_Seq.UseCompatibleStateImageBehavior = False
        Me.Lstv_Seq.View = System.Windows.Forms.View.Details
        '
        'Lock
        '
        Me.Lock.Text = ""
        Me.Lock.Width = 30
        '
        'Sequences
        '
        Me.Sequences.DisplayIndex = 3
        Me.Sequences.Text = "Sequence title"
        Me.Sequences.Width = 200
        '
        'SeqLev
        '
        Me.SeqLev.Text = "Level"
        Me.SeqLev.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.SeqLev.Width = 54
        '
        'CalcType
        '
        Me.CalcType.DisplayIndex = 4
        Me.CalcType.Text = "FairPlay / Raw marks calculation method"
        Me.CalcType.Width = 268
        '
        'WebSheets
        '
        Me.WebSheets.DisplayIndex = 5
        Me.WebSheets.Text = "Web score-sheets"
        Me.WebSheets.Width = 114
        '
        'SeqNumber
        '
        Me.SeqNumber.DisplayIndex = 1
        Me.SeqNumber.Text = "Seq №"
        Me.SeqNumber.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ImageList_Lock
        '
        Me.ImageList_Lock.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ImageList_Lock.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList_Lock.TransparentColor = System.Drawing.Color.Transparent
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(34, 221)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(234, 13)
        Me.Label14.TabIndex = 2
        Me.Label14.Text = "Click a sequence line to change the lock status:"
        '
        'Btn_LockAll
        '
        Me.Btn_LockAll.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_LockAll.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_LockAll.ForeColor = System.Drawing.Color.DarkRed
        Me.Btn_LockAll.Image = CType(resources.GetObject("Btn_LockAll.Image"), System.Drawing.Image)
        Me.Btn_LockAll.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_LockAll.Location = New System.Drawing.Point(207, 24)
        Me.Btn_LockAll.Name = "Btn_LockAll"
        Me.Btn_LockAll.Size = New System.Drawing.Size(82, 25)
        Me.Btn_LockAll.TabIndex = 96
        Me.Btn_LockAll.Text = "Lock all ...."
        Me.Btn_LockAll.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Btn_LockAll, "Set all sequences to ""Locked""")
        Me.Btn_LockAll.UseVisualStyleBackColor = True
        '
        'Btn_UnLockAll
        '
        Me.Btn_UnLockAll.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_UnLockAll.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_UnLockAll.ForeColor = System.Drawing.Color.DarkGreen
        Me.Btn_UnLockAll.Image = CType(resources.GetObject("Btn_UnLockAll.Image"), System.Drawing.Image)
        Me.Btn_UnLockAll.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_UnLockAll.Location = New System.Drawing.Point(293, 24)
        Me.Btn_UnLockAll.Name = "Btn_UnLockAll"
        Me.Btn_UnLockAll.Size = New System.Drawing.Size(96, 25)
        Me.Btn_UnLockAll.TabIndex = 96
        Me.Btn_UnLockAll.Text = "Unlock all ...."
        Me.Btn_UnLockAll.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Btn_UnLockAll, "Set all sequences to ""Unlocked""")
        Me.Btn_UnLockAll.UseVisualStyleBackColor = True
        '
        'Btn_Exit
        '
        Me.Btn_Exit.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_Exit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_Exit.Cursor = System.Windows.Forms.Cursors.Default
        Me.Btn_Exit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Exit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn_Exit.Image = CType(resources.GetObject("Btn_Exit.Image"), System.Drawing.Image)
        Me.Btn_Exit.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Btn_Exit.Location = New System.Drawing.Point(6, 24)
        Me.Btn_Exit.Name = "Btn_Exit"
        Me.Btn_Exit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Btn_Exit.Size = New System.Drawing.Size(105, 25)
        Me.Btn_Exit.TabIndex = 543
        Me.Btn_Exit.Text = "Close the Form"
        Me.Btn_Exit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Btn_Exit, "Exit with this data stored")
        Me.Btn_Exit.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        '
        'Pan_Buttons
        '
        Me.Pan_Buttons.Controls.Add(Me.Pan_EdgeDown)
        Me.Pan_Buttons.Controls.Add(Me.Pbx_Help)
        Me.Pan_Buttons.Controls.Add(Me.Label1)
        Me.Pan_Buttons.Controls.Add(Me.Btn_Exit)
        Me.Pan_Buttons.Controls.Add(Me.Label2)
        Me.Pan_Buttons.Controls.Add(Me.Btn_UnLockAll)
        Me.Pan_Buttons.Controls.Add(Me.Btn_LockAll)
        Me.Pan_Buttons.Location = New System.Drawing.Point(5, 420)
        Me.Pan_Buttons.Name = "Pan_Buttons"
        Me.Pan_Buttons.Size = New System.Drawing.Size(758, 58)
        Me.Pan_Buttons.TabIndex = 98
        '
        'Pan_EdgeDown
        '
        Me.Pan_EdgeDown.Controls.Add(Me.PictureBox2)
        Me.Pan_EdgeDown.Controls.Add(Me.Label8)
        Me.Pan_EdgeDown.Controls.Add(Me.Label5)
        Me.Pan_EdgeDown.Location = New System.Drawing.Point(526, 38)
        Me.Pan_EdgeDown.Name = "Pan_EdgeDown"
        Me.Pan_EdgeDown.Size = New System.Drawing.Size(158, 20)
        Me.Pan_EdgeDown.TabIndex = 577
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.InitialImage = Nothing
        Me.PictureBox2.Location = New System.Drawing.Point(50, 5)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(11, 13)
        Me.PictureBox2.TabIndex = 577
        Me.PictureBox2.TabStop = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(176, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(3, 4)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(47, 12)
        Me.Label8.TabIndex = 575
        Me.Label8.Text = "Grab edge"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(176, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(62, 4)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(93, 12)
        Me.Label5.TabIndex = 575
        Me.Label5.Text = "to change form height"
        '
        'Pbx_Help
        '
        Me.Pbx_Help.BackgroundImage = CType(resources.GetObject("Pbx_Help.BackgroundImage"), System.Drawing.Image)
        Me.Pbx_Help.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Pbx_Help.Location = New System.Drawing.Point(732, 24)
        Me.Pbx_Help.Name = "Pbx_Help"
        Me.Pbx_Help.Size = New System.Drawing.Size(23, 23)
        Me.Pbx_Help.TabIndex = 575
        Me.Pbx_Help.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(9, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(284, 13)
        Me.Label1.TabIndex = 573
        Me.Label1.Text = "Sequences that use the FairPlay System are shown in Blue"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(294, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(274, 13)
        Me.Label2.TabIndex = 573
        Me.Label2.Text = "│   Sequences that use Raw Grades are shown in Black"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(19, 5)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(482, 15)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "When to use DRARATIA's Sequence ""Lock""  /  ""Unlock"" feature and what it does"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Honeydew
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label12.Location = New System.Drawing.Point(5, 5)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(340, 13)
        Me.Label12.TabIndex = 2
        Me.Label12.Text = "All DRARATIA sequences are initially created UNLOCKED and -"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.SeaShell
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label16.Location = New System.Drawing.Point(5, 5)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(213, 13)
        Me.Label16.TabIndex = 2
        Me.Label16.Text = "Sequences that you have LOCKED -"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox1.Location = New System.Drawing.Point(20, 222)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox1.TabIndex = 98
        Me.PictureBox1.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Honeydew
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label3.Location = New System.Drawing.Point(10, 21)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(593, 52)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = resources.GetString("Label3.Text")
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.DarkBlue
        Me.Panel1.Location = New System.Drawing.Point(242, 18)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(67, 1)
        Me.Panel1.TabIndex = 543
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.SeaShell
        Me.PictureBox5.ErrorImage = Nothing
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(604, 6)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(64, 85)
        Me.PictureBox5.TabIndex = 544
        Me.PictureBox5.TabStop = False
        '
        'PictureBox6
        '
        Me.PictureBox6.BackColor = System.Drawing.Color.Honeydew
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(605, 6)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(66, 73)
        Me.PictureBox6.TabIndex = 545
        Me.PictureBox6.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Honeydew
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.PictureBox4)
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.Panel1)
        Me.Panel2.Controls.Add(Me.PictureBox6)
        Me.Panel2.Location = New System.Drawing.Point(11, 28)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(747, 84)
        Me.Panel2.TabIndex = 547
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.SeaShell
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.PictureBox3)
        Me.Panel3.Controls.Add(Me.Label16)
        Me.Panel3.Controls.Add(Me.Label4)
        Me.Panel3.Controls.Add(Me.PictureBox5)
        Me.Panel3.Location = New System.Drawing.Point(11, 119)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(747, 96)
        Me.Panel3.TabIndex = 547
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label6.Location = New System.Drawing.Point(274, 221)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(438, 13)
        Me.Label6.TabIndex = 582
        Me.Label6.Text = "↓  Click the column header to sort the table by that column, click again to re" & _
    "verse the sort  ↓"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.SeaShell
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label4.Location = New System.Drawing.Point(9, 21)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(585, 65)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = resources.GetString("Label4.Text")
        '
        'Frm_SequenceLocking
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(771, 479)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Pan_Buttons)
        Me.Controls.Add(Me.Lstv_Seq)
        Me.Controls.Add(Me.Label14)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(787, 990)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(787, 491)
        Me.Name = "Frm_SequenceLocking"
        Me.Text = "  Sequences Locking and Pilots web score sheets"
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pan_Buttons.ResumeLayout(False)
        Me.Pan_Buttons.PerformLayout()
        Me.Pan_EdgeDown.ResumeLayout(False)
        Me.Pan_EdgeDown.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pbx_Help, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Lstv_Seq As System.Windows.Forms.ListView
    Friend WithEvents Sequences As System.Windows.Forms.ColumnHeader
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Btn_LockAll As System.Windows.Forms.Button
    Friend WithEvents Btn_UnLockAll As System.Windows.Forms.Button
    Friend WithEvents SeqLev As System.Windows.Forms.ColumnHeader
    Friend WithEvents CalcType As System.Windows.Forms.ColumnHeader
    Friend WithEvents WebSheets As System.Windows.Forms.ColumnHeader
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents ImageList_Lock As System.Windows.Forms.ImageList
    Friend WithEvents Lock As System.Windows.Forms.ColumnHeader
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Pan_Buttons As System.Windows.Forms.Panel
    Friend WithEvents SeqNumber As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Btn_Exit As System.Windows.Forms.Button
    Friend WithEvents Pbx_Help As System.Windows.Forms.PictureBox
    Friend WithEvents Pan_EdgeDown As System.Windows.Forms.Panel
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
