<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_ContestFileNew
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents TextEventName As System.Windows.Forms.TextBox
    Public CommonDialog1Save As System.Windows.Forms.SaveFileDialog
	Public WithEvents TextSponsors As System.Windows.Forms.TextBox
	Public WithEvents TextClubName As System.Windows.Forms.TextBox
	Public WithEvents TextDateRange As System.Windows.Forms.TextBox
    Public WithEvents TextMainTrophy As TextBox
	Public WithEvents TextAirfield As System.Windows.Forms.TextBox
    Public WithEvents Label6 As Label
    Public WithEvents Label5 As Label
    Public WithEvents Label4 As Label
    Public WithEvents Label3 As Label
    Public WithEvents Label2 As Label
    Public WithEvents Label1 As Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_ContestFileNew))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TextClubName = New System.Windows.Forms.TextBox()
        Me.TextEventName = New System.Windows.Forms.TextBox()
        Me.TextAirfield = New System.Windows.Forms.TextBox()
        Me.TextMainTrophy = New System.Windows.Forms.TextBox()
        Me.TextDateRange = New System.Windows.Forms.TextBox()
        Me.TextSponsors = New System.Windows.Forms.TextBox()
        Me.Chk_FAIflag = New System.Windows.Forms.CheckBox()
        Me.Txt_SDnameFirst = New System.Windows.Forms.TextBox()
        Me.ComboTeamCD = New System.Windows.Forms.ComboBox()
        Me.ComboTeamSD = New System.Windows.Forms.ComboBox()
        Me.ComboTeamFD = New System.Windows.Forms.ComboBox()
        Me.Txt_SDemail = New System.Windows.Forms.TextBox()
        Me.Txt_SDnameLast = New System.Windows.Forms.TextBox()
        Me.Pbx_Help = New System.Windows.Forms.PictureBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CommonDialog1Save = New System.Windows.Forms.SaveFileDialog()
        Me.HdrStrip_13 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Lab_LongText = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Txt_FDnameLast = New System.Windows.Forms.TextBox()
        Me.Txt_CDnameLast = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Txt_FDnameFirst = New System.Windows.Forms.TextBox()
        Me.Txt_CDnameFirst = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Btn_SaveClose = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Lab_Explain = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Timer_LongText = New System.Windows.Forms.Timer(Me.components)
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label24 = New System.Windows.Forms.Label()
        CType(Me.Pbx_Help, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'TextClubName
        '
        Me.TextClubName.AcceptsReturn = True
        Me.TextClubName.BackColor = System.Drawing.Color.Ivory
        Me.TextClubName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextClubName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextClubName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextClubName.Location = New System.Drawing.Point(104, 123)
        Me.TextClubName.MaxLength = 60
        Me.TextClubName.Name = "TextClubName"
        Me.TextClubName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextClubName.Size = New System.Drawing.Size(210, 20)
        Me.TextClubName.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.TextClubName, "The name of the organising club. Enter 'baea' to" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "automatically get 'British Aerobatic Association'")
        '
        'TextEventName
        '
        Me.TextEventName.AcceptsReturn = True
        Me.TextEventName.BackColor = System.Drawing.Color.Ivory
        Me.TextEventName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextEventName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextEventName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextEventName.Location = New System.Drawing.Point(104, 31)
        Me.TextEventName.MaxLength = 60
        Me.TextEventName.Name = "TextEventName"
        Me.TextEventName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextEventName.Size = New System.Drawing.Size(210, 20)
        Me.TextEventName.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.TextEventName, "The title for the event" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "This is used as the header in many of the printed reports")
        '
        'TextAirfield
        '
        Me.TextAirfield.AcceptsReturn = True
        Me.TextAirfield.BackColor = System.Drawing.Color.Ivory
        Me.TextAirfield.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextAirfield.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextAirfield.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextAirfield.Location = New System.Drawing.Point(104, 54)
        Me.TextAirfield.MaxLength = 60
        Me.TextAirfield.Name = "TextAirfield"
        Me.TextAirfield.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextAirfield.Size = New System.Drawing.Size(210, 20)
        Me.TextAirfield.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.TextAirfield, "The name of the airfield or place for the contest")
        '
        'TextMainTrophy
        '
        Me.TextMainTrophy.AcceptsReturn = True
        Me.TextMainTrophy.BackColor = System.Drawing.Color.Ivory
        Me.TextMainTrophy.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextMainTrophy.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextMainTrophy.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextMainTrophy.Location = New System.Drawing.Point(104, 77)
        Me.TextMainTrophy.MaxLength = 60
        Me.TextMainTrophy.Name = "TextMainTrophy"
        Me.TextMainTrophy.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextMainTrophy.Size = New System.Drawing.Size(210, 20)
        Me.TextMainTrophy.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.TextMainTrophy, "The name of the principal Trophy to be awarded at the contest")
        '
        'TextDateRange
        '
        Me.TextDateRange.AcceptsReturn = True
        Me.TextDateRange.BackColor = System.Drawing.Color.Ivory
        Me.TextDateRange.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextDateRange.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextDateRange.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextDateRange.Location = New System.Drawing.Point(104, 100)
        Me.TextDateRange.MaxLength = 20
        Me.TextDateRange.Name = "TextDateRange"
        Me.TextDateRange.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextDateRange.Size = New System.Drawing.Size(154, 20)
        Me.TextDateRange.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.TextDateRange, "The first to last day dates of the contest period")
        '
        'TextSponsors
        '
        Me.TextSponsors.AcceptsReturn = True
        Me.TextSponsors.BackColor = System.Drawing.Color.Ivory
        Me.TextSponsors.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextSponsors.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextSponsors.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextSponsors.Location = New System.Drawing.Point(104, 146)
        Me.TextSponsors.MaxLength = 60
        Me.TextSponsors.Name = "TextSponsors"
        Me.TextSponsors.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextSponsors.Size = New System.Drawing.Size(210, 20)
        Me.TextSponsors.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.TextSponsors, "If you have a sponsor, enter their name here")
        '
        'Chk_FAIflag
        '
        Me.Chk_FAIflag.AutoSize = True
        Me.Chk_FAIflag.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_FAIflag.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Chk_FAIflag.Location = New System.Drawing.Point(12, 401)
        Me.Chk_FAIflag.Name = "Chk_FAIflag"
        Me.Chk_FAIflag.Size = New System.Drawing.Size(295, 17)
        Me.Chk_FAIflag.TabIndex = 16
        Me.Chk_FAIflag.Text = "For a CIVA event - always display the FAI flag for Officials"
        Me.ToolTip1.SetToolTip(Me.Chk_FAIflag, "For Judges only:  When this is checked the the FAI" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "flag will be shown instead of the correct c" &
        "ountry flag")
        Me.Chk_FAIflag.UseVisualStyleBackColor = True
        '
        'Txt_SDnameFirst
        '
        Me.Txt_SDnameFirst.AcceptsReturn = True
        Me.Txt_SDnameFirst.BackColor = System.Drawing.Color.SeaShell
        Me.Txt_SDnameFirst.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txt_SDnameFirst.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_SDnameFirst.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Txt_SDnameFirst.Location = New System.Drawing.Point(131, 286)
        Me.Txt_SDnameFirst.MaxLength = 20
        Me.Txt_SDnameFirst.Name = "Txt_SDnameFirst"
        Me.Txt_SDnameFirst.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_SDnameFirst.Size = New System.Drawing.Size(127, 20)
        Me.Txt_SDnameFirst.TabIndex = 12
        Me.ToolTip1.SetToolTip(Me.Txt_SDnameFirst, "The name of the Scoring Director / Registrar for the contest")
        '
        'ComboTeamCD
        '
        Me.ComboTeamCD.BackColor = System.Drawing.Color.Honeydew
        Me.ComboTeamCD.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboTeamCD.DropDownHeight = 197
        Me.ComboTeamCD.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboTeamCD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboTeamCD.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboTeamCD.IntegralHeight = False
        Me.ComboTeamCD.Location = New System.Drawing.Point(264, 186)
        Me.ComboTeamCD.Name = "ComboTeamCD"
        Me.ComboTeamCD.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboTeamCD.Size = New System.Drawing.Size(50, 21)
        Me.ComboTeamCD.Sorted = True
        Me.ComboTeamCD.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.ComboTeamCD, "The CD's nation")
        '
        'ComboTeamSD
        '
        Me.ComboTeamSD.BackColor = System.Drawing.Color.Honeydew
        Me.ComboTeamSD.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboTeamSD.DropDownHeight = 197
        Me.ComboTeamSD.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboTeamSD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboTeamSD.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboTeamSD.IntegralHeight = False
        Me.ComboTeamSD.Location = New System.Drawing.Point(264, 286)
        Me.ComboTeamSD.Name = "ComboTeamSD"
        Me.ComboTeamSD.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboTeamSD.Size = New System.Drawing.Size(50, 21)
        Me.ComboTeamSD.Sorted = True
        Me.ComboTeamSD.TabIndex = 14
        Me.ToolTip1.SetToolTip(Me.ComboTeamSD, "The SD's nation")
        '
        'ComboTeamFD
        '
        Me.ComboTeamFD.BackColor = System.Drawing.Color.Honeydew
        Me.ComboTeamFD.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboTeamFD.DropDownHeight = 197
        Me.ComboTeamFD.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboTeamFD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboTeamFD.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboTeamFD.IntegralHeight = False
        Me.ComboTeamFD.Location = New System.Drawing.Point(264, 236)
        Me.ComboTeamFD.Name = "ComboTeamFD"
        Me.ComboTeamFD.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboTeamFD.Size = New System.Drawing.Size(50, 21)
        Me.ComboTeamFD.Sorted = True
        Me.ComboTeamFD.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.ComboTeamFD, "The FD's nation")
        '
        'Txt_SDemail
        '
        Me.Txt_SDemail.AcceptsReturn = True
        Me.Txt_SDemail.BackColor = System.Drawing.Color.SeaShell
        Me.Txt_SDemail.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txt_SDemail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_SDemail.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Txt_SDemail.Location = New System.Drawing.Point(104, 335)
        Me.Txt_SDemail.MaxLength = 60
        Me.Txt_SDemail.Name = "Txt_SDemail"
        Me.Txt_SDemail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_SDemail.Size = New System.Drawing.Size(210, 20)
        Me.Txt_SDemail.TabIndex = 15
        Me.ToolTip1.SetToolTip(Me.Txt_SDemail, "Ensure that the Scoring Directors email address is entered correctly. This is" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the contact poin" &
        "t for all future enquiries to and advice from the DRARATIA office")
        '
        'Txt_SDnameLast
        '
        Me.Txt_SDnameLast.AcceptsReturn = True
        Me.Txt_SDnameLast.BackColor = System.Drawing.Color.SeaShell
        Me.Txt_SDnameLast.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txt_SDnameLast.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_SDnameLast.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Txt_SDnameLast.Location = New System.Drawing.Point(131, 308)
        Me.Txt_SDnameLast.MaxLength = 20
        Me.Txt_SDnameLast.Name = "Txt_SDnameLast"
        Me.Txt_SDnameLast.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_SDnameLast.Size = New System.Drawing.Size(127, 20)
        Me.Txt_SDnameLast.TabIndex = 13
        Me.ToolTip1.SetToolTip(Me.Txt_SDnameLast, "The name of the Scoring Director / Registrar for the contest")
        '
        'Pbx_Help
        '
        Me.Pbx_Help.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Pbx_Help.Image = CType(resources.GetObject("Pbx_Help.Image"), System.Drawing.Image)
        Me.Pbx_Help.Location = New System.Drawing.Point(186, 415)
        Me.Pbx_Help.Name = "Pbx_Help"
        Me.Pbx_Help.Size = New System.Drawing.Size(23, 23)
        Me.Pbx_Help.TabIndex = 590
        Me.Pbx_Help.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Pbx_Help, "Get some Help for this form")
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(9, 149)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(65, 17)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Sponsors:"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(9, 126)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(86, 17)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Club name:"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(9, 103)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(86, 17)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Dates from / to:"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(9, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(86, 17)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Main Trophy:"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(9, 57)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(103, 17)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Airfield or place:"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(9, 34)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(86, 17)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Event name:"
        '
        'CommonDialog1Save
        '
        '
        'HdrStrip_13
        '
        Me.HdrStrip_13.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HdrStrip_13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HdrStrip_13.ForeColor = System.Drawing.Color.White
        Me.HdrStrip_13.Location = New System.Drawing.Point(0, 0)
        Me.HdrStrip_13.Name = "HdrStrip_13"
        Me.HdrStrip_13.Size = New System.Drawing.Size(336, 23)
        Me.HdrStrip_13.TabIndex = 213
        Me.HdrStrip_13.Text = "   New contest details:"
        Me.HdrStrip_13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Lab_LongText)
        Me.Panel1.Controls.Add(Me.Label23)
        Me.Panel1.Controls.Add(Me.Label21)
        Me.Panel1.Controls.Add(Me.Label20)
        Me.Panel1.Controls.Add(Me.Label19)
        Me.Panel1.Controls.Add(Me.Label18)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.Label22)
        Me.Panel1.Controls.Add(Me.Txt_SDnameLast)
        Me.Panel1.Controls.Add(Me.Txt_FDnameLast)
        Me.Panel1.Controls.Add(Me.Txt_CDnameLast)
        Me.Panel1.Controls.Add(Me.ComboTeamSD)
        Me.Panel1.Controls.Add(Me.ComboTeamFD)
        Me.Panel1.Controls.Add(Me.ComboTeamCD)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.Txt_FDnameFirst)
        Me.Panel1.Controls.Add(Me.Txt_CDnameFirst)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.Txt_SDemail)
        Me.Panel1.Controls.Add(Me.Chk_FAIflag)
        Me.Panel1.Controls.Add(Me.Txt_SDnameFirst)
        Me.Panel1.Controls.Add(Me.TextAirfield)
        Me.Panel1.Controls.Add(Me.HdrStrip_13)
        Me.Panel1.Controls.Add(Me.TextEventName)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.TextMainTrophy)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.TextDateRange)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.TextClubName)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.TextSponsors)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Location = New System.Drawing.Point(219, 10)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(330, 428)
        Me.Panel1.TabIndex = 214
        '
        'Lab_LongText
        '
        Me.Lab_LongText.AutoSize = True
        Me.Lab_LongText.BackColor = System.Drawing.Color.Transparent
        Me.Lab_LongText.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lab_LongText.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_LongText.ForeColor = System.Drawing.Color.DarkRed
        Me.Lab_LongText.Location = New System.Drawing.Point(264, 213)
        Me.Lab_LongText.Name = "Lab_LongText"
        Me.Lab_LongText.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lab_LongText.Size = New System.Drawing.Size(42, 12)
        Me.Lab_LongText.TabIndex = 590
        Me.Lab_LongText.Text = "Too long!"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23.Location = New System.Drawing.Point(133, 171)
        Me.Label23.Name = "Label23"
        Me.Label23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label23.Size = New System.Drawing.Size(30, 12)
        Me.Label23.TabIndex = 590
        Me.Label23.Text = "Name"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(99, 312)
        Me.Label21.Name = "Label21"
        Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label21.Size = New System.Drawing.Size(26, 12)
        Me.Label21.TabIndex = 603
        Me.Label21.Text = "Last:"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(99, 290)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label20.Size = New System.Drawing.Size(27, 12)
        Me.Label20.TabIndex = 601
        Me.Label20.Text = "First:"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(99, 263)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(26, 12)
        Me.Label19.TabIndex = 605
        Me.Label19.Text = "Last:"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(99, 241)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label18.Size = New System.Drawing.Size(27, 12)
        Me.Label18.TabIndex = 600
        Me.Label18.Text = "First:"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(98, 213)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(26, 12)
        Me.Label14.TabIndex = 604
        Me.Label14.Text = "Last:"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label22.Location = New System.Drawing.Point(98, 191)
        Me.Label22.Name = "Label22"
        Me.Label22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label22.Size = New System.Drawing.Size(27, 12)
        Me.Label22.TabIndex = 602
        Me.Label22.Text = "First:"
        '
        'Txt_FDnameLast
        '
        Me.Txt_FDnameLast.BackColor = System.Drawing.Color.SeaShell
        Me.Txt_FDnameLast.Location = New System.Drawing.Point(131, 258)
        Me.Txt_FDnameLast.Name = "Txt_FDnameLast"
        Me.Txt_FDnameLast.Size = New System.Drawing.Size(127, 20)
        Me.Txt_FDnameLast.TabIndex = 10
        '
        'Txt_CDnameLast
        '
        Me.Txt_CDnameLast.BackColor = System.Drawing.Color.SeaShell
        Me.Txt_CDnameLast.Location = New System.Drawing.Point(131, 209)
        Me.Txt_CDnameLast.MaxLength = 20
        Me.Txt_CDnameLast.Name = "Txt_CDnameLast"
        Me.Txt_CDnameLast.Size = New System.Drawing.Size(127, 20)
        Me.Txt_CDnameLast.TabIndex = 7
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(269, 171)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(32, 12)
        Me.Label12.TabIndex = 582
        Me.Label12.Text = "Nation"
        '
        'Txt_FDnameFirst
        '
        Me.Txt_FDnameFirst.BackColor = System.Drawing.Color.SeaShell
        Me.Txt_FDnameFirst.Location = New System.Drawing.Point(131, 236)
        Me.Txt_FDnameFirst.Name = "Txt_FDnameFirst"
        Me.Txt_FDnameFirst.Size = New System.Drawing.Size(127, 20)
        Me.Txt_FDnameFirst.TabIndex = 9
        '
        'Txt_CDnameFirst
        '
        Me.Txt_CDnameFirst.BackColor = System.Drawing.Color.SeaShell
        Me.Txt_CDnameFirst.Location = New System.Drawing.Point(131, 187)
        Me.Txt_CDnameFirst.MaxLength = 20
        Me.Txt_CDnameFirst.Name = "Txt_CDnameFirst"
        Me.Txt_CDnameFirst.Size = New System.Drawing.Size(127, 20)
        Me.Txt_CDnameFirst.TabIndex = 6
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.DarkRed
        Me.Label9.Location = New System.Drawing.Point(12, 358)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(311, 38)
        Me.Label9.TabIndex = 575
        Me.Label9.Text = resources.GetString("Label9.Text")
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(9, 338)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(81, 13)
        Me.Label8.TabIndex = 575
        Me.Label8.Text = "The SD's email:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(9, 239)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(75, 13)
        Me.Label11.TabIndex = 575
        Me.Label11.Text = "Flight Director:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(9, 189)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(86, 13)
        Me.Label7.TabIndex = 575
        Me.Label7.Text = "Contest Director:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(9, 289)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(86, 13)
        Me.Label10.TabIndex = 575
        Me.Label10.Text = "Scoring Director:"
        '
        'Btn_SaveClose
        '
        Me.Btn_SaveClose.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn_SaveClose.Image = CType(resources.GetObject("Btn_SaveClose.Image"), System.Drawing.Image)
        Me.Btn_SaveClose.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Btn_SaveClose.Location = New System.Drawing.Point(9, 415)
        Me.Btn_SaveClose.Name = "Btn_SaveClose"
        Me.Btn_SaveClose.Size = New System.Drawing.Size(154, 23)
        Me.Btn_SaveClose.TabIndex = 0
        Me.Btn_SaveClose.Text = "Save the new Contest File"
        Me.Btn_SaveClose.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_SaveClose.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.SeaShell
        Me.Label15.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label15.Location = New System.Drawing.Point(9, 105)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(189, 68)
        Me.Label15.TabIndex = 585
        Me.Label15.Text = "Use the menu Toolbox > Store a Back-Up Copy at regular intervals to save a comple" &
    "te backup version of your contest file with the exact time and date appended ever" &
    "y time."
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Honeydew
        Me.Label13.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label13.Location = New System.Drawing.Point(8, 60)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(174, 68)
        Me.Label13.TabIndex = 586
        Me.Label13.Text = "You can later revise any of this data via the File menu at Contest Admin and othe" &
    "r Services > Change the Contest filename and description."
        '
        'Lab_Explain
        '
        Me.Lab_Explain.BackColor = System.Drawing.Color.Honeydew
        Me.Lab_Explain.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_Explain.Location = New System.Drawing.Point(8, 6)
        Me.Lab_Explain.Name = "Lab_Explain"
        Me.Lab_Explain.Size = New System.Drawing.Size(174, 56)
        Me.Lab_Explain.TabIndex = 584
        Me.Lab_Explain.Text = "The information that you enter here provides the output text in Reports and in We" &
    "b pages as the primary text for titles and headers etc."
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Honeydew
        Me.Label16.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label16.Location = New System.Drawing.Point(8, 130)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(174, 69)
        Me.Label16.TabIndex = 586
        Me.Label16.Text = "If at a later time you decide to revise the filename, the re-named contest file wi" &
    "ll replace the original one and DRARATIA will continue using the new filename."
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.SeaShell
        Me.Label17.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label17.Location = New System.Drawing.Point(9, 7)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(189, 97)
        Me.Label17.TabIndex = 589
        Me.Label17.Text = resources.GetString("Label17.Text")
        '
        'Timer_LongText
        '
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Honeydew
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Lab_Explain)
        Me.Panel3.Controls.Add(Me.Label13)
        Me.Panel3.Controls.Add(Me.Label16)
        Me.Panel3.Location = New System.Drawing.Point(9, 11)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(202, 206)
        Me.Panel3.TabIndex = 607
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.SeaShell
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.Label24)
        Me.Panel4.Controls.Add(Me.Label17)
        Me.Panel4.Controls.Add(Me.Label15)
        Me.Panel4.Location = New System.Drawing.Point(9, 223)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(202, 182)
        Me.Panel4.TabIndex = 607
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label24.Location = New System.Drawing.Point(8, 7)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(49, 13)
        Me.Label24.TabIndex = 606
        Me.Label24.Text = "NEVER"
        '
        'Frm_ContestFileNew
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(558, 447)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Pbx_Help)
        Me.Controls.Add(Me.Btn_SaveClose)
        Me.Controls.Add(Me.Panel1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 29)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_ContestFileNew"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text = "    Set up a new contest file"
        CType(Me.Pbx_Help, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents HdrStrip_13 As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Chk_FAIflag As CheckBox
    Friend WithEvents Btn_SaveClose As Button
    Public WithEvents Label9 As Label
    Public WithEvents Label8 As Label
    Public WithEvents Label10 As Label
    Public WithEvents Txt_SDemail As TextBox
    Public WithEvents Txt_SDnameFirst As TextBox
    Public WithEvents Label7 As Label
    Friend WithEvents Txt_FDnameFirst As TextBox
    Public WithEvents Label11 As Label
    Public WithEvents ComboTeamSD As ComboBox
    Public WithEvents ComboTeamFD As ComboBox
    Public WithEvents ComboTeamCD As ComboBox
    Public WithEvents Label12 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Lab_Explain As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents Label17 As Label
    Public WithEvents Txt_SDnameLast As TextBox
    Friend WithEvents Txt_FDnameLast As TextBox
    Friend WithEvents Txt_CDnameLast As TextBox
    Friend WithEvents Txt_CDnameFirst As TextBox
    Public WithEvents Label21 As Label
    Public WithEvents Label20 As Label
    Public WithEvents Label19 As Label
    Public WithEvents Label18 As Label
    Public WithEvents Label14 As Label
    Public WithEvents Label22 As Label
    Public WithEvents Label23 As Label
    Friend WithEvents Pbx_Help As PictureBox
    Public WithEvents Lab_LongText As Label
    Friend WithEvents Timer_LongText As Timer
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Panel4 As Panel
    Friend WithEvents Label24 As Label
End Class
