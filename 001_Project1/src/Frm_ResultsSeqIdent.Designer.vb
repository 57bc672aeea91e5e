<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_ResultsSeqIdent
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_ResultsSeqIdent))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Lab_SeqInfo1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Rad_Known = New System.Windows.Forms.RadioButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Rad_Unknown = New System.Windows.Forms.RadioButton()
        Me.Rad_4mFreestyle = New System.Windows.Forms.RadioButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Rad_FreeKnownPower = New System.Windows.Forms.RadioButton()
        Me.Rad_FreeKnownGlider = New System.Windows.Forms.RadioButton()
        Me.Rad_FreeUnkPower = New System.Windows.Forms.RadioButton()
        Me.Rad_FreeUnkGlider = New System.Windows.Forms.RadioButton()
        Me.Rad_FreeSeq = New System.Windows.Forms.RadioButton()
        Me.Rad_McAully = New System.Windows.Forms.RadioButton()
        Me.Btn_Continue = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Lab_SeqInfo2 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.SeaShell
        Me.Label1.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label1.Location = New System.Drawing.Point(43, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(244, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "The code for the type of sequence is missing from:"
        '
        'Lab_SeqInfo1
        '
        Me.Lab_SeqInfo1.AutoSize = True
        Me.Lab_SeqInfo1.BackColor = System.Drawing.Color.SeaShell
        Me.Lab_SeqInfo1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_SeqInfo1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_SeqInfo1.Location = New System.Drawing.Point(45, 19)
        Me.Lab_SeqInfo1.Name = "Lab_SeqInfo1"
        Me.Lab_SeqInfo1.Size = New System.Drawing.Size(184, 15)
        Me.Lab_SeqInfo1.TabIndex = 2
        Me.Lab_SeqInfo1.Text = "SeqNo, level short and long"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.SeaShell
        Me.Label2.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label2.Location = New System.Drawing.Point(3, 55)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(373, 42)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = resources.GetString("Label2.Text")
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(12, 122)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(349, 13)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Select the correct sequence type from the following options:"
        '
        'Rad_Known
        '
        Me.Rad_Known.AutoSize = True
        Me.Rad_Known.Location = New System.Drawing.Point(41, 162)
        Me.Rad_Known.Name = "Rad_Known"
        Me.Rad_Known.Size = New System.Drawing.Size(108, 17)
        Me.Rad_Known.TabIndex = 4
        Me.Rad_Known.TabStop = True
        Me.Rad_Known.Text = "Known sequence"
        Me.Rad_Known.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(23, 144)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(242, 13)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Set one of these if Pilots have the same K-factors:"
        '
        'Rad_Unknown
        '
        Me.Rad_Unknown.AutoSize = True
        Me.Rad_Unknown.Location = New System.Drawing.Point(41, 180)
        Me.Rad_Unknown.Name = "Rad_Unknown"
        Me.Rad_Unknown.Size = New System.Drawing.Size(121, 17)
        Me.Rad_Unknown.TabIndex = 4
        Me.Rad_Unknown.TabStop = True
        Me.Rad_Unknown.Text = "Unknown sequence"
        Me.Rad_Unknown.UseVisualStyleBackColor = True
        '
        'Rad_4mFreestyle
        '
        Me.Rad_4mFreestyle.AutoSize = True
        Me.Rad_4mFreestyle.Location = New System.Drawing.Point(41, 198)
        Me.Rad_4mFreestyle.Name = "Rad_4mFreestyle"
        Me.Rad_4mFreestyle.Size = New System.Drawing.Size(159, 17)
        Me.Rad_4mFreestyle.TabIndex = 4
        Me.Rad_4mFreestyle.TabStop = True
        Me.Rad_4mFreestyle.Text = "Final 4m Freestyle sequence"
        Me.Rad_4mFreestyle.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(23, 226)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(237, 13)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Set one of these if Pilots have different K-factors:"
        '
        'Rad_FreeKnownPower
        '
        Me.Rad_FreeKnownPower.AutoSize = True
        Me.Rad_FreeKnownPower.Location = New System.Drawing.Point(41, 244)
        Me.Rad_FreeKnownPower.Name = "Rad_FreeKnownPower"
        Me.Rad_FreeKnownPower.Size = New System.Drawing.Size(171, 17)
        Me.Rad_FreeKnownPower.TabIndex = 4
        Me.Rad_FreeKnownPower.TabStop = True
        Me.Rad_FreeKnownPower.Text = "Free Known sequence - Power"
        Me.Rad_FreeKnownPower.UseVisualStyleBackColor = True
        '
        'Rad_FreeKnownGlider
        '
        Me.Rad_FreeKnownGlider.AutoSize = True
        Me.Rad_FreeKnownGlider.Location = New System.Drawing.Point(41, 262)
        Me.Rad_FreeKnownGlider.Name = "Rad_FreeKnownGlider"
        Me.Rad_FreeKnownGlider.Size = New System.Drawing.Size(168, 17)
        Me.Rad_FreeKnownGlider.TabIndex = 4
        Me.Rad_FreeKnownGlider.TabStop = True
        Me.Rad_FreeKnownGlider.Text = "Free Known sequence - Glider"
        Me.Rad_FreeKnownGlider.UseVisualStyleBackColor = True
        '
        'Rad_FreeUnkPower
        '
        Me.Rad_FreeUnkPower.AutoSize = True
        Me.Rad_FreeUnkPower.Location = New System.Drawing.Point(41, 280)
        Me.Rad_FreeUnkPower.Name = "Rad_FreeUnkPower"
        Me.Rad_FreeUnkPower.Size = New System.Drawing.Size(184, 17)
        Me.Rad_FreeUnkPower.TabIndex = 4
        Me.Rad_FreeUnkPower.TabStop = True
        Me.Rad_FreeUnkPower.Text = "Free Unknown sequence - Power"
        Me.Rad_FreeUnkPower.UseVisualStyleBackColor = True
        '
        'Rad_FreeUnkGlider
        '
        Me.Rad_FreeUnkGlider.AutoSize = True
        Me.Rad_FreeUnkGlider.Location = New System.Drawing.Point(41, 297)
        Me.Rad_FreeUnkGlider.Name = "Rad_FreeUnkGlider"
        Me.Rad_FreeUnkGlider.Size = New System.Drawing.Size(181, 17)
        Me.Rad_FreeUnkGlider.TabIndex = 4
        Me.Rad_FreeUnkGlider.TabStop = True
        Me.Rad_FreeUnkGlider.Text = "Free Unknown sequence - Glider"
        Me.Rad_FreeUnkGlider.UseVisualStyleBackColor = True
        '
        'Rad_FreeSeq
        '
        Me.Rad_FreeSeq.AutoSize = True
        Me.Rad_FreeSeq.Location = New System.Drawing.Point(41, 316)
        Me.Rad_FreeSeq.Name = "Rad_FreeSeq"
        Me.Rad_FreeSeq.Size = New System.Drawing.Size(137, 17)
        Me.Rad_FreeSeq.TabIndex = 4
        Me.Rad_FreeSeq.TabStop = True
        Me.Rad_FreeSeq.Text = "Free sequence per Pilot"
        Me.Rad_FreeSeq.UseVisualStyleBackColor = True
        '
        'Rad_McAully
        '
        Me.Rad_McAully.AutoSize = True
        Me.Rad_McAully.Location = New System.Drawing.Point(41, 334)
        Me.Rad_McAully.Name = "Rad_McAully"
        Me.Rad_McAully.Size = New System.Drawing.Size(188, 17)
        Me.Rad_McAully.TabIndex = 4
        Me.Rad_McAully.TabStop = True
        Me.Rad_McAully.Text = "Known sequence plus Free figures"
        Me.Rad_McAully.UseVisualStyleBackColor = True
        '
        'Btn_Continue
        '
        Me.Btn_Continue.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_Continue.ForeColor = System.Drawing.Color.DarkBlue
        Me.Btn_Continue.Location = New System.Drawing.Point(298, 297)
        Me.Btn_Continue.Name = "Btn_Continue"
        Me.Btn_Continue.Size = New System.Drawing.Size(84, 52)
        Me.Btn_Continue.TabIndex = 5
        Me.Btn_Continue.Text = "File this new information and Continue"
        Me.Btn_Continue.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(12, 363)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(370, 41)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = resources.GetString("Label7.Text")
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.SeaShell
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(6, 6)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(31, 32)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(118, 363)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(13, 13)
        Me.PictureBox2.TabIndex = 9
        Me.PictureBox2.TabStop = False
        '
        'Lab_SeqInfo2
        '
        Me.Lab_SeqInfo2.AutoSize = True
        Me.Lab_SeqInfo2.BackColor = System.Drawing.Color.SeaShell
        Me.Lab_SeqInfo2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_SeqInfo2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_SeqInfo2.Location = New System.Drawing.Point(98, 34)
        Me.Lab_SeqInfo2.Name = "Lab_SeqInfo2"
        Me.Lab_SeqInfo2.Size = New System.Drawing.Size(99, 15)
        Me.Lab_SeqInfo2.TabIndex = 2
        Me.Lab_SeqInfo2.Text = "Sequence title"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.SeaShell
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.Lab_SeqInfo1)
        Me.Panel1.Controls.Add(Me.Lab_SeqInfo2)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Location = New System.Drawing.Point(6, 10)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(390, 104)
        Me.Panel1.TabIndex = 11
        '
        'Frm_ResultsSeqIdent
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Ivory
        Me.ClientSize = New System.Drawing.Size(403, 411)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.Rad_Known)
        Me.Controls.Add(Me.Rad_McAully)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Rad_FreeKnownPower)
        Me.Controls.Add(Me.Btn_Continue)
        Me.Controls.Add(Me.Rad_FreeUnkGlider)
        Me.Controls.Add(Me.Rad_Unknown)
        Me.Controls.Add(Me.Rad_FreeSeq)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Rad_FreeKnownGlider)
        Me.Controls.Add(Me.Rad_FreeUnkPower)
        Me.Controls.Add(Me.Rad_4mFreestyle)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_ResultsSeqIdent"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "    Information required - what type of sequence is this?"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Lab_SeqInfo1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Rad_Known As RadioButton
    Friend WithEvents Label4 As Label
    Friend WithEvents Rad_Unknown As RadioButton
    Friend WithEvents Rad_4mFreestyle As RadioButton
    Friend WithEvents Label5 As Label
    Friend WithEvents Rad_FreeKnownPower As RadioButton
    Friend WithEvents Rad_FreeKnownGlider As RadioButton
    Friend WithEvents Rad_FreeUnkPower As RadioButton
    Friend WithEvents Rad_FreeUnkGlider As RadioButton
    Friend WithEvents Rad_FreeSeq As RadioButton
    Friend WithEvents Rad_McAully As RadioButton
    Friend WithEvents Btn_Continue As Button
    Friend WithEvents Label7 As Label
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents Lab_SeqInfo2 As Label
    Friend WithEvents Panel1 As Panel
End Class
