<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_KfactsSFinsert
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_KfactsSFinsert))
        Me.Txt_SFnumber = New System.Windows.Forms.TextBox()
        Me.Lab_FigCodeKeys = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Lab_FreeKnwnUnkJ = New System.Windows.Forms.Label()
        Me.Lab_FreeKnwnUnkI = New System.Windows.Forms.Label()
        Me.Lab_FreeKnwnUnkH = New System.Windows.Forms.Label()
        Me.Lab_FreeKnwnUnkG = New System.Windows.Forms.Label()
        Me.Lab_FreeKnwnUnkF = New System.Windows.Forms.Label()
        Me.Lab_FreeKnwnUnkE = New System.Windows.Forms.Label()
        Me.Lab_FreeKnwnUnkD = New System.Windows.Forms.Label()
        Me.Lab_FreeKnwnUnkC = New System.Windows.Forms.Label()
        Me.Lab_FreeKnwnUnkB = New System.Windows.Forms.Label()
        Me.Lab_FUheader = New System.Windows.Forms.Label()
        Me.Lab_FreeKnwnUnkA = New System.Windows.Forms.Label()
        Me.Lab_SupFamsAuto = New System.Windows.Forms.Label()
        Me.Lab_SupFamsOther = New System.Windows.Forms.Label()
        Me.Pan_CodeBG = New System.Windows.Forms.Panel()
        Me.Pan_SFcodes = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Pan_FigCodes = New System.Windows.Forms.Panel()
        Me.Lab_UsedL = New System.Windows.Forms.Label()
        Me.Lab_KvalJ = New System.Windows.Forms.Label()
        Me.Lab_KvalI = New System.Windows.Forms.Label()
        Me.Lab_KvalH = New System.Windows.Forms.Label()
        Me.Lab_KvalG = New System.Windows.Forms.Label()
        Me.Lab_KvalF = New System.Windows.Forms.Label()
        Me.Lab_KvalE = New System.Windows.Forms.Label()
        Me.Lab_KvalD = New System.Windows.Forms.Label()
        Me.Lab_KvalC = New System.Windows.Forms.Label()
        Me.Lab_KvalB = New System.Windows.Forms.Label()
        Me.Lab_KvalA = New System.Windows.Forms.Label()
        Me.Lab_UsedJ = New System.Windows.Forms.Label()
        Me.Lab_UsedD = New System.Windows.Forms.Label()
        Me.Lab_FreeKnwnUnkL = New System.Windows.Forms.Label()
        Me.Lab_UsedI = New System.Windows.Forms.Label()
        Me.Lab_UsedE = New System.Windows.Forms.Label()
        Me.Lab_UsedH = New System.Windows.Forms.Label()
        Me.Lab_UsedC = New System.Windows.Forms.Label()
        Me.Lab_UsedA = New System.Windows.Forms.Label()
        Me.Lab_UsedF = New System.Windows.Forms.Label()
        Me.Lab_UsedG = New System.Windows.Forms.Label()
        Me.Lab_UsedB = New System.Windows.Forms.Label()
        Me.Pan_CodeEntry = New System.Windows.Forms.Panel()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pan_CodeBG.SuspendLayout()
        Me.Pan_SFcodes.SuspendLayout()
        Me.Pan_FigCodes.SuspendLayout()
        Me.Pan_CodeEntry.SuspendLayout()
        Me.SuspendLayout()
        '
        'Txt_SFnumber
        '
        Me.Txt_SFnumber.BackColor = System.Drawing.Color.Honeydew
        Me.Txt_SFnumber.Location = New System.Drawing.Point(22, 6)
        Me.Txt_SFnumber.MaxLength = 1
        Me.Txt_SFnumber.Name = "Txt_SFnumber"
        Me.Txt_SFnumber.Size = New System.Drawing.Size(21, 20)
        Me.Txt_SFnumber.TabIndex = 1
        Me.Txt_SFnumber.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lab_FigCodeKeys
        '
        Me.Lab_FigCodeKeys.BackColor = System.Drawing.Color.Lavender
        Me.Lab_FigCodeKeys.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_FigCodeKeys.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_FigCodeKeys.Location = New System.Drawing.Point(46, 4)
        Me.Lab_FigCodeKeys.Name = "Lab_FigCodeKeys"
        Me.Lab_FigCodeKeys.Size = New System.Drawing.Size(301, 24)
        Me.Lab_FigCodeKeys.TabIndex = 3
        Me.Lab_FigCodeKeys.Text = "Press A to J or L, Delete to clear, Esc or X to quit"
        Me.Lab_FigCodeKeys.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Lavender
        Me.PictureBox2.BackgroundImage = CType(resources.GetObject("PictureBox2.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox2.Location = New System.Drawing.Point(1, 6)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(20, 19)
        Me.PictureBox2.TabIndex = 5
        Me.PictureBox2.TabStop = False
        '
        'Timer1
        '
        '
        'Lab_FreeKnwnUnkJ
        '
        Me.Lab_FreeKnwnUnkJ.AutoSize = True
        Me.Lab_FreeKnwnUnkJ.ForeColor = System.Drawing.Color.MediumBlue
        Me.Lab_FreeKnwnUnkJ.Location = New System.Drawing.Point(12, 135)
        Me.Lab_FreeKnwnUnkJ.Name = "Lab_FreeKnwnUnkJ"
        Me.Lab_FreeKnwnUnkJ.Size = New System.Drawing.Size(139, 13)
        Me.Lab_FreeKnwnUnkJ.TabIndex = 15
        Me.Lab_FreeKnwnUnkJ.Text = "Free Kn/Unk figure code:  J"
        '
        'Lab_FreeKnwnUnkI
        '
        Me.Lab_FreeKnwnUnkI.AutoSize = True
        Me.Lab_FreeKnwnUnkI.ForeColor = System.Drawing.Color.MediumBlue
        Me.Lab_FreeKnwnUnkI.Location = New System.Drawing.Point(12, 122)
        Me.Lab_FreeKnwnUnkI.Name = "Lab_FreeKnwnUnkI"
        Me.Lab_FreeKnwnUnkI.Size = New System.Drawing.Size(137, 13)
        Me.Lab_FreeKnwnUnkI.TabIndex = 14
        Me.Lab_FreeKnwnUnkI.Text = "Free Kn/Unk figure code:  I"
        '
        'Lab_FreeKnwnUnkH
        '
        Me.Lab_FreeKnwnUnkH.AutoSize = True
        Me.Lab_FreeKnwnUnkH.ForeColor = System.Drawing.Color.MediumBlue
        Me.Lab_FreeKnwnUnkH.Location = New System.Drawing.Point(12, 109)
        Me.Lab_FreeKnwnUnkH.Name = "Lab_FreeKnwnUnkH"
        Me.Lab_FreeKnwnUnkH.Size = New System.Drawing.Size(142, 13)
        Me.Lab_FreeKnwnUnkH.TabIndex = 13
        Me.Lab_FreeKnwnUnkH.Text = "Free Kn/Unk figure code:  H"
        '
        'Lab_FreeKnwnUnkG
        '
        Me.Lab_FreeKnwnUnkG.AutoSize = True
        Me.Lab_FreeKnwnUnkG.ForeColor = System.Drawing.Color.MediumBlue
        Me.Lab_FreeKnwnUnkG.Location = New System.Drawing.Point(12, 96)
        Me.Lab_FreeKnwnUnkG.Name = "Lab_FreeKnwnUnkG"
        Me.Lab_FreeKnwnUnkG.Size = New System.Drawing.Size(142, 13)
        Me.Lab_FreeKnwnUnkG.TabIndex = 18
        Me.Lab_FreeKnwnUnkG.Text = "Free Kn/Unk figure code:  G"
        '
        'Lab_FreeKnwnUnkF
        '
        Me.Lab_FreeKnwnUnkF.AutoSize = True
        Me.Lab_FreeKnwnUnkF.ForeColor = System.Drawing.Color.MediumBlue
        Me.Lab_FreeKnwnUnkF.Location = New System.Drawing.Point(12, 83)
        Me.Lab_FreeKnwnUnkF.Name = "Lab_FreeKnwnUnkF"
        Me.Lab_FreeKnwnUnkF.Size = New System.Drawing.Size(140, 13)
        Me.Lab_FreeKnwnUnkF.TabIndex = 17
        Me.Lab_FreeKnwnUnkF.Text = "Free Kn/Unk figure code:  F"
        '
        'Lab_FreeKnwnUnkE
        '
        Me.Lab_FreeKnwnUnkE.AutoSize = True
        Me.Lab_FreeKnwnUnkE.ForeColor = System.Drawing.Color.MediumBlue
        Me.Lab_FreeKnwnUnkE.Location = New System.Drawing.Point(12, 70)
        Me.Lab_FreeKnwnUnkE.Name = "Lab_FreeKnwnUnkE"
        Me.Lab_FreeKnwnUnkE.Size = New System.Drawing.Size(141, 13)
        Me.Lab_FreeKnwnUnkE.TabIndex = 16
        Me.Lab_FreeKnwnUnkE.Text = "Free Kn/Unk figure code:  E"
        '
        'Lab_FreeKnwnUnkD
        '
        Me.Lab_FreeKnwnUnkD.AutoSize = True
        Me.Lab_FreeKnwnUnkD.ForeColor = System.Drawing.Color.MediumBlue
        Me.Lab_FreeKnwnUnkD.Location = New System.Drawing.Point(12, 57)
        Me.Lab_FreeKnwnUnkD.Name = "Lab_FreeKnwnUnkD"
        Me.Lab_FreeKnwnUnkD.Size = New System.Drawing.Size(142, 13)
        Me.Lab_FreeKnwnUnkD.TabIndex = 12
        Me.Lab_FreeKnwnUnkD.Text = "Free Kn/Unk figure code:  D"
        '
        'Lab_FreeKnwnUnkC
        '
        Me.Lab_FreeKnwnUnkC.AutoSize = True
        Me.Lab_FreeKnwnUnkC.ForeColor = System.Drawing.Color.MediumBlue
        Me.Lab_FreeKnwnUnkC.Location = New System.Drawing.Point(12, 44)
        Me.Lab_FreeKnwnUnkC.Name = "Lab_FreeKnwnUnkC"
        Me.Lab_FreeKnwnUnkC.Size = New System.Drawing.Size(141, 13)
        Me.Lab_FreeKnwnUnkC.TabIndex = 8
        Me.Lab_FreeKnwnUnkC.Text = "Free Kn/Unk figure code:  C"
        '
        'Lab_FreeKnwnUnkB
        '
        Me.Lab_FreeKnwnUnkB.AutoSize = True
        Me.Lab_FreeKnwnUnkB.ForeColor = System.Drawing.Color.MediumBlue
        Me.Lab_FreeKnwnUnkB.Location = New System.Drawing.Point(12, 31)
        Me.Lab_FreeKnwnUnkB.Name = "Lab_FreeKnwnUnkB"
        Me.Lab_FreeKnwnUnkB.Size = New System.Drawing.Size(141, 13)
        Me.Lab_FreeKnwnUnkB.TabIndex = 7
        Me.Lab_FreeKnwnUnkB.Text = "Free Kn/Unk figure code:  B"
        '
        'Lab_FUheader
        '
        Me.Lab_FUheader.AutoSize = True
        Me.Lab_FUheader.ForeColor = System.Drawing.Color.MediumBlue
        Me.Lab_FUheader.Location = New System.Drawing.Point(4, 4)
        Me.Lab_FUheader.Name = "Lab_FUheader"
        Me.Lab_FUheader.Size = New System.Drawing.Size(231, 13)
        Me.Lab_FUheader.TabIndex = 6
        Me.Lab_FUheader.Text = "Sequence figure codes and K-factors available:"
        '
        'Lab_FreeKnwnUnkA
        '
        Me.Lab_FreeKnwnUnkA.AutoSize = True
        Me.Lab_FreeKnwnUnkA.ForeColor = System.Drawing.Color.MediumBlue
        Me.Lab_FreeKnwnUnkA.Location = New System.Drawing.Point(12, 18)
        Me.Lab_FreeKnwnUnkA.Name = "Lab_FreeKnwnUnkA"
        Me.Lab_FreeKnwnUnkA.Size = New System.Drawing.Size(141, 13)
        Me.Lab_FreeKnwnUnkA.TabIndex = 11
        Me.Lab_FreeKnwnUnkA.Text = "Free Kn/Unk figure code:  A"
        '
        'Lab_SupFamsAuto
        '
        Me.Lab_SupFamsAuto.AutoSize = True
        Me.Lab_SupFamsAuto.ForeColor = System.Drawing.Color.DarkGreen
        Me.Lab_SupFamsAuto.Location = New System.Drawing.Point(5, 18)
        Me.Lab_SupFamsAuto.Name = "Lab_SupFamsAuto"
        Me.Lab_SupFamsAuto.Size = New System.Drawing.Size(144, 13)
        Me.Lab_SupFamsAuto.TabIndex = 10
        Me.Lab_SupFamsAuto.Text = "Filled by Frm_KfactsAndPens"
        '
        'Lab_SupFamsOther
        '
        Me.Lab_SupFamsOther.AutoSize = True
        Me.Lab_SupFamsOther.ForeColor = System.Drawing.Color.DarkRed
        Me.Lab_SupFamsOther.Location = New System.Drawing.Point(5, 66)
        Me.Lab_SupFamsOther.Name = "Lab_SupFamsOther"
        Me.Lab_SupFamsOther.Size = New System.Drawing.Size(144, 13)
        Me.Lab_SupFamsOther.TabIndex = 9
        Me.Lab_SupFamsOther.Text = "Filled by Frm_KfactsAndPens"
        '
        'Pan_CodeBG
        '
        Me.Pan_CodeBG.BackColor = System.Drawing.Color.Lavender
        Me.Pan_CodeBG.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pan_CodeBG.Controls.Add(Me.Pan_SFcodes)
        Me.Pan_CodeBG.Controls.Add(Me.Pan_FigCodes)
        Me.Pan_CodeBG.Location = New System.Drawing.Point(12, 40)
        Me.Pan_CodeBG.Name = "Pan_CodeBG"
        Me.Pan_CodeBG.Size = New System.Drawing.Size(330, 322)
        Me.Pan_CodeBG.TabIndex = 19
        '
        'Pan_SFcodes
        '
        Me.Pan_SFcodes.Controls.Add(Me.Label1)
        Me.Pan_SFcodes.Controls.Add(Me.Lab_SupFamsAuto)
        Me.Pan_SFcodes.Controls.Add(Me.Label2)
        Me.Pan_SFcodes.Controls.Add(Me.Lab_SupFamsOther)
        Me.Pan_SFcodes.Location = New System.Drawing.Point(1, 174)
        Me.Pan_SFcodes.Name = "Pan_SFcodes"
        Me.Pan_SFcodes.Size = New System.Drawing.Size(326, 145)
        Me.Pan_SFcodes.TabIndex = 22
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label1.Location = New System.Drawing.Point(5, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(152, 13)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Auto-applied by the FairPlay system:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.DarkRed
        Me.Label2.Location = New System.Drawing.Point(5, 51)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(196, 13)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Apply these to Free sequence K-factors:"
        '
        'Pan_FigCodes
        '
        Me.Pan_FigCodes.Controls.Add(Me.Lab_FUheader)
        Me.Pan_FigCodes.Controls.Add(Me.Lab_FreeKnwnUnkD)
        Me.Pan_FigCodes.Controls.Add(Me.Lab_FreeKnwnUnkE)
        Me.Pan_FigCodes.Controls.Add(Me.Lab_UsedL)
        Me.Pan_FigCodes.Controls.Add(Me.Lab_KvalJ)
        Me.Pan_FigCodes.Controls.Add(Me.Lab_KvalI)
        Me.Pan_FigCodes.Controls.Add(Me.Lab_KvalH)
        Me.Pan_FigCodes.Controls.Add(Me.Lab_KvalG)
        Me.Pan_FigCodes.Controls.Add(Me.Lab_KvalF)
        Me.Pan_FigCodes.Controls.Add(Me.Lab_KvalE)
        Me.Pan_FigCodes.Controls.Add(Me.Lab_KvalD)
        Me.Pan_FigCodes.Controls.Add(Me.Lab_KvalC)
        Me.Pan_FigCodes.Controls.Add(Me.Lab_KvalB)
        Me.Pan_FigCodes.Controls.Add(Me.Lab_KvalA)
        Me.Pan_FigCodes.Controls.Add(Me.Lab_UsedJ)
        Me.Pan_FigCodes.Controls.Add(Me.Lab_UsedD)
        Me.Pan_FigCodes.Controls.Add(Me.Lab_FreeKnwnUnkL)
        Me.Pan_FigCodes.Controls.Add(Me.Lab_FreeKnwnUnkJ)
        Me.Pan_FigCodes.Controls.Add(Me.Lab_FreeKnwnUnkC)
        Me.Pan_FigCodes.Controls.Add(Me.Lab_UsedI)
        Me.Pan_FigCodes.Controls.Add(Me.Lab_UsedE)
        Me.Pan_FigCodes.Controls.Add(Me.Lab_FreeKnwnUnkI)
        Me.Pan_FigCodes.Controls.Add(Me.Lab_FreeKnwnUnkF)
        Me.Pan_FigCodes.Controls.Add(Me.Lab_UsedH)
        Me.Pan_FigCodes.Controls.Add(Me.Lab_UsedC)
        Me.Pan_FigCodes.Controls.Add(Me.Lab_FreeKnwnUnkH)
        Me.Pan_FigCodes.Controls.Add(Me.Lab_FreeKnwnUnkB)
        Me.Pan_FigCodes.Controls.Add(Me.Lab_UsedA)
        Me.Pan_FigCodes.Controls.Add(Me.Lab_UsedF)
        Me.Pan_FigCodes.Controls.Add(Me.Lab_UsedG)
        Me.Pan_FigCodes.Controls.Add(Me.Lab_FreeKnwnUnkG)
        Me.Pan_FigCodes.Controls.Add(Me.Lab_FreeKnwnUnkA)
        Me.Pan_FigCodes.Controls.Add(Me.Lab_UsedB)
        Me.Pan_FigCodes.Location = New System.Drawing.Point(1, 2)
        Me.Pan_FigCodes.Name = "Pan_FigCodes"
        Me.Pan_FigCodes.Size = New System.Drawing.Size(278, 173)
        Me.Pan_FigCodes.TabIndex = 23
        '
        'Lab_UsedL
        '
        Me.Lab_UsedL.AutoSize = True
        Me.Lab_UsedL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_UsedL.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Lab_UsedL.Location = New System.Drawing.Point(206, 154)
        Me.Lab_UsedL.Name = "Lab_UsedL"
        Me.Lab_UsedL.Size = New System.Drawing.Size(39, 13)
        Me.Lab_UsedL.TabIndex = 15
        Me.Lab_UsedL.Text = "1 used"
        '
        'Lab_KvalJ
        '
        Me.Lab_KvalJ.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_KvalJ.ForeColor = System.Drawing.Color.MediumBlue
        Me.Lab_KvalJ.Location = New System.Drawing.Point(161, 135)
        Me.Lab_KvalJ.Name = "Lab_KvalJ"
        Me.Lab_KvalJ.Size = New System.Drawing.Size(35, 13)
        Me.Lab_KvalJ.TabIndex = 11
        Me.Lab_KvalJ.Text = "99K"
        Me.Lab_KvalJ.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Lab_KvalI
        '
        Me.Lab_KvalI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_KvalI.ForeColor = System.Drawing.Color.MediumBlue
        Me.Lab_KvalI.Location = New System.Drawing.Point(161, 122)
        Me.Lab_KvalI.Name = "Lab_KvalI"
        Me.Lab_KvalI.Size = New System.Drawing.Size(35, 13)
        Me.Lab_KvalI.TabIndex = 11
        Me.Lab_KvalI.Text = "99K"
        Me.Lab_KvalI.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Lab_KvalH
        '
        Me.Lab_KvalH.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_KvalH.ForeColor = System.Drawing.Color.MediumBlue
        Me.Lab_KvalH.Location = New System.Drawing.Point(161, 109)
        Me.Lab_KvalH.Name = "Lab_KvalH"
        Me.Lab_KvalH.Size = New System.Drawing.Size(35, 13)
        Me.Lab_KvalH.TabIndex = 11
        Me.Lab_KvalH.Text = "99K"
        Me.Lab_KvalH.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Lab_KvalG
        '
        Me.Lab_KvalG.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_KvalG.ForeColor = System.Drawing.Color.MediumBlue
        Me.Lab_KvalG.Location = New System.Drawing.Point(161, 96)
        Me.Lab_KvalG.Name = "Lab_KvalG"
        Me.Lab_KvalG.Size = New System.Drawing.Size(35, 13)
        Me.Lab_KvalG.TabIndex = 11
        Me.Lab_KvalG.Text = "99K"
        Me.Lab_KvalG.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Lab_KvalF
        '
        Me.Lab_KvalF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_KvalF.ForeColor = System.Drawing.Color.MediumBlue
        Me.Lab_KvalF.Location = New System.Drawing.Point(161, 83)
        Me.Lab_KvalF.Name = "Lab_KvalF"
        Me.Lab_KvalF.Size = New System.Drawing.Size(35, 13)
        Me.Lab_KvalF.TabIndex = 11
        Me.Lab_KvalF.Text = "99K"
        Me.Lab_KvalF.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Lab_KvalE
        '
        Me.Lab_KvalE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_KvalE.ForeColor = System.Drawing.Color.MediumBlue
        Me.Lab_KvalE.Location = New System.Drawing.Point(161, 70)
        Me.Lab_KvalE.Name = "Lab_KvalE"
        Me.Lab_KvalE.Size = New System.Drawing.Size(35, 13)
        Me.Lab_KvalE.TabIndex = 11
        Me.Lab_KvalE.Text = "99K"
        Me.Lab_KvalE.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Lab_KvalD
        '
        Me.Lab_KvalD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_KvalD.ForeColor = System.Drawing.Color.MediumBlue
        Me.Lab_KvalD.Location = New System.Drawing.Point(161, 57)
        Me.Lab_KvalD.Name = "Lab_KvalD"
        Me.Lab_KvalD.Size = New System.Drawing.Size(35, 13)
        Me.Lab_KvalD.TabIndex = 11
        Me.Lab_KvalD.Text = "99K"
        Me.Lab_KvalD.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Lab_KvalC
        '
        Me.Lab_KvalC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_KvalC.ForeColor = System.Drawing.Color.MediumBlue
        Me.Lab_KvalC.Location = New System.Drawing.Point(161, 44)
        Me.Lab_KvalC.Name = "Lab_KvalC"
        Me.Lab_KvalC.Size = New System.Drawing.Size(35, 13)
        Me.Lab_KvalC.TabIndex = 11
        Me.Lab_KvalC.Text = "99K"
        Me.Lab_KvalC.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Lab_KvalB
        '
        Me.Lab_KvalB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_KvalB.ForeColor = System.Drawing.Color.MediumBlue
        Me.Lab_KvalB.Location = New System.Drawing.Point(161, 31)
        Me.Lab_KvalB.Name = "Lab_KvalB"
        Me.Lab_KvalB.Size = New System.Drawing.Size(35, 13)
        Me.Lab_KvalB.TabIndex = 11
        Me.Lab_KvalB.Text = "99K"
        Me.Lab_KvalB.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Lab_KvalA
        '
        Me.Lab_KvalA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_KvalA.ForeColor = System.Drawing.Color.MediumBlue
        Me.Lab_KvalA.Location = New System.Drawing.Point(161, 18)
        Me.Lab_KvalA.Name = "Lab_KvalA"
        Me.Lab_KvalA.Size = New System.Drawing.Size(35, 13)
        Me.Lab_KvalA.TabIndex = 11
        Me.Lab_KvalA.Text = "99K"
        Me.Lab_KvalA.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Lab_UsedJ
        '
        Me.Lab_UsedJ.AutoSize = True
        Me.Lab_UsedJ.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_UsedJ.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Lab_UsedJ.Location = New System.Drawing.Point(212, 135)
        Me.Lab_UsedJ.Name = "Lab_UsedJ"
        Me.Lab_UsedJ.Size = New System.Drawing.Size(35, 13)
        Me.Lab_UsedJ.TabIndex = 15
        Me.Lab_UsedJ.Text = "in use"
        '
        'Lab_UsedD
        '
        Me.Lab_UsedD.AutoSize = True
        Me.Lab_UsedD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_UsedD.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Lab_UsedD.Location = New System.Drawing.Point(212, 57)
        Me.Lab_UsedD.Name = "Lab_UsedD"
        Me.Lab_UsedD.Size = New System.Drawing.Size(35, 13)
        Me.Lab_UsedD.TabIndex = 12
        Me.Lab_UsedD.Text = "in use"
        '
        'Lab_FreeKnwnUnkL
        '
        Me.Lab_FreeKnwnUnkL.AutoSize = True
        Me.Lab_FreeKnwnUnkL.ForeColor = System.Drawing.Color.DarkRed
        Me.Lab_FreeKnwnUnkL.Location = New System.Drawing.Point(12, 154)
        Me.Lab_FreeKnwnUnkL.Name = "Lab_FreeKnwnUnkL"
        Me.Lab_FreeKnwnUnkL.Size = New System.Drawing.Size(137, 13)
        Me.Lab_FreeKnwnUnkL.TabIndex = 15
        Me.Lab_FreeKnwnUnkL.Text = "Free Unknown Link figures:"
        '
        'Lab_UsedI
        '
        Me.Lab_UsedI.AutoSize = True
        Me.Lab_UsedI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_UsedI.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Lab_UsedI.Location = New System.Drawing.Point(212, 122)
        Me.Lab_UsedI.Name = "Lab_UsedI"
        Me.Lab_UsedI.Size = New System.Drawing.Size(35, 13)
        Me.Lab_UsedI.TabIndex = 14
        Me.Lab_UsedI.Text = "in use"
        '
        'Lab_UsedE
        '
        Me.Lab_UsedE.AutoSize = True
        Me.Lab_UsedE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_UsedE.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Lab_UsedE.Location = New System.Drawing.Point(212, 70)
        Me.Lab_UsedE.Name = "Lab_UsedE"
        Me.Lab_UsedE.Size = New System.Drawing.Size(35, 13)
        Me.Lab_UsedE.TabIndex = 16
        Me.Lab_UsedE.Text = "in use"
        '
        'Lab_UsedH
        '
        Me.Lab_UsedH.AutoSize = True
        Me.Lab_UsedH.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_UsedH.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Lab_UsedH.Location = New System.Drawing.Point(212, 109)
        Me.Lab_UsedH.Name = "Lab_UsedH"
        Me.Lab_UsedH.Size = New System.Drawing.Size(35, 13)
        Me.Lab_UsedH.TabIndex = 13
        Me.Lab_UsedH.Text = "in use"
        '
        'Lab_UsedC
        '
        Me.Lab_UsedC.AutoSize = True
        Me.Lab_UsedC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_UsedC.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Lab_UsedC.Location = New System.Drawing.Point(212, 44)
        Me.Lab_UsedC.Name = "Lab_UsedC"
        Me.Lab_UsedC.Size = New System.Drawing.Size(35, 13)
        Me.Lab_UsedC.TabIndex = 8
        Me.Lab_UsedC.Text = "in use"
        '
        'Lab_UsedA
        '
        Me.Lab_UsedA.AutoSize = True
        Me.Lab_UsedA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_UsedA.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Lab_UsedA.Location = New System.Drawing.Point(212, 18)
        Me.Lab_UsedA.Name = "Lab_UsedA"
        Me.Lab_UsedA.Size = New System.Drawing.Size(35, 13)
        Me.Lab_UsedA.TabIndex = 11
        Me.Lab_UsedA.Text = "in use"
        '
        'Lab_UsedF
        '
        Me.Lab_UsedF.AutoSize = True
        Me.Lab_UsedF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_UsedF.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Lab_UsedF.Location = New System.Drawing.Point(212, 83)
        Me.Lab_UsedF.Name = "Lab_UsedF"
        Me.Lab_UsedF.Size = New System.Drawing.Size(35, 13)
        Me.Lab_UsedF.TabIndex = 17
        Me.Lab_UsedF.Text = "in use"
        '
        'Lab_UsedG
        '
        Me.Lab_UsedG.AutoSize = True
        Me.Lab_UsedG.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_UsedG.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Lab_UsedG.Location = New System.Drawing.Point(212, 96)
        Me.Lab_UsedG.Name = "Lab_UsedG"
        Me.Lab_UsedG.Size = New System.Drawing.Size(35, 13)
        Me.Lab_UsedG.TabIndex = 18
        Me.Lab_UsedG.Text = "in use"
        '
        'Lab_UsedB
        '
        Me.Lab_UsedB.AutoSize = True
        Me.Lab_UsedB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_UsedB.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Lab_UsedB.Location = New System.Drawing.Point(212, 31)
        Me.Lab_UsedB.Name = "Lab_UsedB"
        Me.Lab_UsedB.Size = New System.Drawing.Size(35, 13)
        Me.Lab_UsedB.TabIndex = 7
        Me.Lab_UsedB.Text = "in use"
        '
        'Pan_CodeEntry
        '
        Me.Pan_CodeEntry.BackColor = System.Drawing.Color.Lavender
        Me.Pan_CodeEntry.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pan_CodeEntry.Controls.Add(Me.PictureBox2)
        Me.Pan_CodeEntry.Controls.Add(Me.Txt_SFnumber)
        Me.Pan_CodeEntry.Controls.Add(Me.Lab_FigCodeKeys)
        Me.Pan_CodeEntry.Location = New System.Drawing.Point(0, 3)
        Me.Pan_CodeEntry.Name = "Pan_CodeEntry"
        Me.Pan_CodeEntry.Size = New System.Drawing.Size(352, 33)
        Me.Pan_CodeEntry.TabIndex = 20
        '
        'Frm_KfactsSFinsert
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(380, 385)
        Me.Controls.Add(Me.Pan_CodeEntry)
        Me.Controls.Add(Me.Pan_CodeBG)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_KfactsSFinsert"
        Me.ShowIcon = False
        Me.Text = "Frm_SupFamInsert"
        Me.TopMost = True
        Me.TransparencyKey = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(250, Byte), Integer))
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pan_CodeBG.ResumeLayout(False)
        Me.Pan_SFcodes.ResumeLayout(False)
        Me.Pan_SFcodes.PerformLayout()
        Me.Pan_FigCodes.ResumeLayout(False)
        Me.Pan_FigCodes.PerformLayout()
        Me.Pan_CodeEntry.ResumeLayout(False)
        Me.Pan_CodeEntry.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Txt_SFnumber As System.Windows.Forms.TextBox
    Friend WithEvents Lab_FigCodeKeys As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Lab_FreeKnwnUnkJ As System.Windows.Forms.Label
    Friend WithEvents Lab_FreeKnwnUnkI As System.Windows.Forms.Label
    Friend WithEvents Lab_FreeKnwnUnkH As System.Windows.Forms.Label
    Friend WithEvents Lab_FreeKnwnUnkG As System.Windows.Forms.Label
    Friend WithEvents Lab_FreeKnwnUnkF As System.Windows.Forms.Label
    Friend WithEvents Lab_FreeKnwnUnkE As System.Windows.Forms.Label
    Friend WithEvents Lab_FreeKnwnUnkD As System.Windows.Forms.Label
    Friend WithEvents Lab_FreeKnwnUnkC As System.Windows.Forms.Label
    Friend WithEvents Lab_FreeKnwnUnkB As System.Windows.Forms.Label
    Friend WithEvents Lab_FUheader As System.Windows.Forms.Label
    Friend WithEvents Lab_FreeKnwnUnkA As System.Windows.Forms.Label
    Friend WithEvents Lab_SupFamsAuto As System.Windows.Forms.Label
    Friend WithEvents Lab_SupFamsOther As System.Windows.Forms.Label
    Friend WithEvents Pan_CodeBG As System.Windows.Forms.Panel
    Friend WithEvents Pan_CodeEntry As System.Windows.Forms.Panel
    Friend WithEvents Lab_UsedJ As System.Windows.Forms.Label
    Friend WithEvents Lab_UsedI As System.Windows.Forms.Label
    Friend WithEvents Lab_UsedH As System.Windows.Forms.Label
    Friend WithEvents Lab_UsedA As System.Windows.Forms.Label
    Friend WithEvents Lab_UsedG As System.Windows.Forms.Label
    Friend WithEvents Lab_UsedB As System.Windows.Forms.Label
    Friend WithEvents Lab_UsedF As System.Windows.Forms.Label
    Friend WithEvents Lab_UsedC As System.Windows.Forms.Label
    Friend WithEvents Lab_UsedE As System.Windows.Forms.Label
    Friend WithEvents Lab_UsedD As System.Windows.Forms.Label
    Friend WithEvents Pan_SFcodes As System.Windows.Forms.Panel
    Friend WithEvents Pan_FigCodes As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Lab_UsedL As System.Windows.Forms.Label
    Friend WithEvents Lab_FreeKnwnUnkL As System.Windows.Forms.Label
    Friend WithEvents Lab_KvalJ As System.Windows.Forms.Label
    Friend WithEvents Lab_KvalI As System.Windows.Forms.Label
    Friend WithEvents Lab_KvalH As System.Windows.Forms.Label
    Friend WithEvents Lab_KvalG As System.Windows.Forms.Label
    Friend WithEvents Lab_KvalF As System.Windows.Forms.Label
    Friend WithEvents Lab_KvalE As System.Windows.Forms.Label
    Friend WithEvents Lab_KvalD As System.Windows.Forms.Label
    Friend WithEvents Lab_KvalC As System.Windows.Forms.Label
    Friend WithEvents Lab_KvalB As System.Windows.Forms.Label
    Friend WithEvents Lab_KvalA As System.Windows.Forms.Label
End Class
