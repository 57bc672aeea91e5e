<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_ContestFileChange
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

    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents Txt_Sponsors As System.Windows.Forms.TextBox
    Public WithEvents Txt_ClubName As System.Windows.Forms.TextBox
    Public WithEvents Txt_DateRange As System.Windows.Forms.TextBox
    Public WithEvents Txt_MainTrophy As System.Windows.Forms.TextBox
    Public WithEvents Txt_Airfield As System.Windows.Forms.TextBox
    Public WithEvents Txt_EventName As System.Windows.Forms.TextBox
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_ContestFileChange))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Txt_FileName = New System.Windows.Forms.TextBox()
        Me.Txt_Sponsors = New System.Windows.Forms.TextBox()
        Me.Txt_ClubName = New System.Windows.Forms.TextBox()
        Me.Txt_DateRange = New System.Windows.Forms.TextBox()
        Me.Txt_MainTrophy = New System.Windows.Forms.TextBox()
        Me.Txt_Airfield = New System.Windows.Forms.TextBox()
        Me.Txt_EventName = New System.Windows.Forms.TextBox()
        Me.Txt_SDnameFirst = New System.Windows.Forms.TextBox()
        Me.Pbx_Help = New System.Windows.Forms.PictureBox()
        Me.ComboTeamCD = New System.Windows.Forms.ComboBox()
        Me.ComboTeamSD = New System.Windows.Forms.ComboBox()
        Me.ComboTeamFD = New System.Windows.Forms.ComboBox()
        Me.Txt_SdEmail = New System.Windows.Forms.TextBox()
        Me.Btn_CloseExit = New System.Windows.Forms.Button()
        Me.Txt_SDnameLast = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Lab_Explain = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Lab_LongText = New System.Windows.Forms.Label()
        Me.Txt_FDnameFirst = New System.Windows.Forms.TextBox()
        Me.Txt_CDnameLast = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Lab_OriginalFilename = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Txt_FDnameLast = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Txt_CDnameFirst = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.HdrStrip_10 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label26 = New System.Windows.Forms.Label()
        CType(Me.Pbx_Help, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Txt_FileName
        '
        Me.Txt_FileName.AcceptsReturn = True
        Me.Txt_FileName.BackColor = System.Drawing.Color.MistyRose
        Me.Txt_FileName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txt_FileName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_FileName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Txt_FileName.Location = New System.Drawing.Point(104, 363)
        Me.Txt_FileName.MaxLength = 60
        Me.Txt_FileName.Name = "Txt_FileName"
        Me.Txt_FileName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_FileName.Size = New System.Drawing.Size(254, 20)
        Me.Txt_FileName.TabIndex = 16
        Me.ToolTip1.SetToolTip(Me.Txt_FileName, "This is the filename for the contest file, without the folder or suffix")
        '
        'Txt_Sponsors
        '
        Me.Txt_Sponsors.AcceptsReturn = True
        Me.Txt_Sponsors.BackColor = System.Drawing.Color.Ivory
        Me.Txt_Sponsors.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txt_Sponsors.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Sponsors.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Txt_Sponsors.Location = New System.Drawing.Point(104, 148)
        Me.Txt_Sponsors.MaxLength = 60
        Me.Txt_Sponsors.Name = "Txt_Sponsors"
        Me.Txt_Sponsors.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_Sponsors.Size = New System.Drawing.Size(310, 20)
        Me.Txt_Sponsors.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.Txt_Sponsors, "If you have have some sponsors for the contest ... enter their name here")
        '
        'Txt_ClubName
        '
        Me.Txt_ClubName.AcceptsReturn = True
        Me.Txt_ClubName.BackColor = System.Drawing.Color.Ivory
        Me.Txt_ClubName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txt_ClubName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_ClubName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Txt_ClubName.Location = New System.Drawing.Point(104, 125)
        Me.Txt_ClubName.MaxLength = 60
        Me.Txt_ClubName.Name = "Txt_ClubName"
        Me.Txt_ClubName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_ClubName.Size = New System.Drawing.Size(310, 20)
        Me.Txt_ClubName.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.Txt_ClubName, "The name of the organising club. Enter 'baea' and" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "you'll automatically get 'British Aerobati" & _
        "c Association'")
        '
        'Txt_DateRange
        '
        Me.Txt_DateRange.AcceptsReturn = True
        Me.Txt_DateRange.BackColor = System.Drawing.Color.Ivory
        Me.Txt_DateRange.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txt_DateRange.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_DateRange.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Txt_DateRange.Location = New System.Drawing.Point(104, 102)
        Me.Txt_DateRange.MaxLength = 30
        Me.Txt_DateRange.Name = "Txt_DateRange"
        Me.Txt_DateRange.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_DateRange.Size = New System.Drawing.Size(254, 20)
        Me.Txt_DateRange.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.Txt_DateRange, "The range of day dates for the contest")
        '
        'Txt_MainTrophy
        '
        Me.Txt_MainTrophy.AcceptsReturn = True
        Me.Txt_MainTrophy.BackColor = System.Drawing.Color.Ivory
        Me.Txt_MainTrophy.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txt_MainTrophy.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_MainTrophy.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Txt_MainTrophy.Location = New System.Drawing.Point(104, 79)
        Me.Txt_MainTrophy.MaxLength = 60
        Me.Txt_MainTrophy.Name = "Txt_MainTrophy"
        Me.Txt_MainTrophy.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_MainTrophy.Size = New System.Drawing.Size(310, 20)
        Me.Txt_MainTrophy.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.Txt_MainTrophy, "The principal Trophy to be awarded at the contest")
        '
        'Txt_Airfield
        '
        Me.Txt_Airfield.AcceptsReturn = True
        Me.Txt_Airfield.BackColor = System.Drawing.Color.Ivory
        Me.Txt_Airfield.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txt_Airfield.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Airfield.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Txt_Airfield.Location = New System.Drawing.Point(104, 56)
        Me.Txt_Airfield.MaxLength = 60
        Me.Txt_Airfield.Name = "Txt_Airfield"
        Me.Txt_Airfield.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_Airfield.Size = New System.Drawing.Size(310, 20)
        Me.Txt_Airfield.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.Txt_Airfield, "The airfield where the event is being held")
        '
        'Txt_EventName
        '
        Me.Txt_EventName.AcceptsReturn = True
        Me.Txt_EventName.BackColor = System.Drawing.Color.Ivory
        Me.Txt_EventName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txt_EventName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_EventName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Txt_EventName.Location = New System.Drawing.Point(104, 33)
        Me.Txt_EventName.MaxLength = 60
        Me.Txt_EventName.Name = "Txt_EventName"
        Me.Txt_EventName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_EventName.Size = New System.Drawing.Size(310, 20)
        Me.Txt_EventName.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.Txt_EventName, "The name or Title of the event")
        '
        'Txt_SDnameFirst
        '
        Me.Txt_SDnameFirst.AcceptsReturn = True
        Me.Txt_SDnameFirst.BackColor = System.Drawing.Color.SeaShell
        Me.Txt_SDnameFirst.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txt_SDnameFirst.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_SDnameFirst.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Txt_SDnameFirst.Location = New System.Drawing.Point(131, 286)
        Me.Txt_SDnameFirst.MaxLength = 25
        Me.Txt_SDnameFirst.Name = "Txt_SDnameFirst"
        Me.Txt_SDnameFirst.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_SDnameFirst.Size = New System.Drawing.Size(227, 20)
        Me.Txt_SDnameFirst.TabIndex = 12
        Me.ToolTip1.SetToolTip(Me.Txt_SDnameFirst, "The name of the Scoring Director / Registrar for the contest")
        '
        'Pbx_Help
        '
        Me.Pbx_Help.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Pbx_Help.Image = CType(resources.GetObject("Pbx_Help.Image"), System.Drawing.Image)
        Me.Pbx_Help.Location = New System.Drawing.Point(163, 422)
        Me.Pbx_Help.Name = "Pbx_Help"
        Me.Pbx_Help.Size = New System.Drawing.Size(23, 23)
        Me.Pbx_Help.TabIndex = 580
        Me.Pbx_Help.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Pbx_Help, "Get some Help for this form")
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
        Me.ComboTeamCD.Location = New System.Drawing.Point(364, 187)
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
        Me.ComboTeamSD.Location = New System.Drawing.Point(364, 285)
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
        Me.ComboTeamFD.Location = New System.Drawing.Point(364, 236)
        Me.ComboTeamFD.Name = "ComboTeamFD"
        Me.ComboTeamFD.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboTeamFD.Size = New System.Drawing.Size(50, 21)
        Me.ComboTeamFD.Sorted = True
        Me.ComboTeamFD.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.ComboTeamFD, "The FD's nation")
        '
        'Txt_SdEmail
        '
        Me.Txt_SdEmail.AcceptsReturn = True
        Me.Txt_SdEmail.BackColor = System.Drawing.Color.SeaShell
        Me.Txt_SdEmail.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txt_SdEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_SdEmail.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Txt_SdEmail.Location = New System.Drawing.Point(104, 332)
        Me.Txt_SdEmail.MaxLength = 60
        Me.Txt_SdEmail.Name = "Txt_SdEmail"
        Me.Txt_SdEmail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_SdEmail.Size = New System.Drawing.Size(254, 20)
        Me.Txt_SdEmail.TabIndex = 15
        Me.ToolTip1.SetToolTip(Me.Txt_SdEmail, "Ensure that the Scoring Directors email address is entered correctly. This is" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the contact point for all f" & _
        "uture enquiries to and advice from the DRARATIA office")
        '
        'Btn_CloseExit
        '
        Me.Btn_CloseExit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn_CloseExit.Image = CType(resources.GetObject("Btn_CloseExit.Image"), System.Drawing.Image)
        Me.Btn_CloseExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_CloseExit.Location = New System.Drawing.Point(9, 422)
        Me.Btn_CloseExit.Name = "Btn_CloseExit"
        Me.Btn_CloseExit.Size = New System.Drawing.Size(104, 23)
        Me.Btn_CloseExit.TabIndex = 0
        Me.Btn_CloseExit.Text = "Close the Form"
        Me.Btn_CloseExit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Btn_CloseExit, "Save any changes" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "and close the form")
        Me.Btn_CloseExit.UseVisualStyleBackColor = True
        '
        'Txt_SDnameLast
        '
        Me.Txt_SDnameLast.AcceptsReturn = True
        Me.Txt_SDnameLast.BackColor = System.Drawing.Color.SeaShell
        Me.Txt_SDnameLast.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txt_SDnameLast.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_SDnameLast.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Txt_SDnameLast.Location = New System.Drawing.Point(131, 308)
        Me.Txt_SDnameLast.MaxLength = 25
        Me.Txt_SDnameLast.Name = "Txt_SDnameLast"
        Me.Txt_SDnameLast.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_SDnameLast.Size = New System.Drawing.Size(227, 20)
        Me.Txt_SDnameLast.TabIndex = 13
        Me.ToolTip1.SetToolTip(Me.Txt_SDnameLast, "The name of the Scoring Director / Registrar for the contest")
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(9, 367)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(91, 13)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Contest Filename:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(9, 151)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(54, 13)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Sponsors:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(9, 128)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(60, 13)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "Club name:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(9, 105)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(81, 13)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Dates from / to:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(9, 82)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(69, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Main Trophy:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(9, 59)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(82, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Airfield or place:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(9, 36)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(67, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Event name:"
        '
        'Lab_Explain
        '
        Me.Lab_Explain.BackColor = System.Drawing.Color.SeaShell
        Me.Lab_Explain.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_Explain.Location = New System.Drawing.Point(8, 6)
        Me.Lab_Explain.Name = "Lab_Explain"
        Me.Lab_Explain.Size = New System.Drawing.Size(165, 55)
        Me.Lab_Explain.TabIndex = 15
        Me.Lab_Explain.Text = "Any of these original ""fixed"" texts can be changed and DRARATIA will use them whereve" & _
    "r they are displayed or used for output."
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.SeaShell
        Me.Label9.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label9.Location = New System.Drawing.Point(8, 63)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(165, 119)
        Me.Label9.TabIndex = 15
        Me.Label9.Text = resources.GetString("Label9.Text")
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Lab_LongText)
        Me.Panel1.Controls.Add(Me.Txt_SDnameLast)
        Me.Panel1.Controls.Add(Me.Txt_FDnameFirst)
        Me.Panel1.Controls.Add(Me.Txt_CDnameLast)
        Me.Panel1.Controls.Add(Me.Label21)
        Me.Panel1.Controls.Add(Me.Label20)
        Me.Panel1.Controls.Add(Me.Label19)
        Me.Panel1.Controls.Add(Me.Label18)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.Label16)
        Me.Panel1.Controls.Add(Me.Lab_OriginalFilename)
        Me.Panel1.Controls.Add(Me.Label24)
        Me.Panel1.Controls.Add(Me.ComboTeamSD)
        Me.Panel1.Controls.Add(Me.ComboTeamFD)
        Me.Panel1.Controls.Add(Me.ComboTeamCD)
        Me.Panel1.Controls.Add(Me.Label22)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.Txt_FDnameLast)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.Txt_CDnameFirst)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.Txt_FileName)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.HdrStrip_10)
        Me.Panel1.Controls.Add(Me.Txt_SdEmail)
        Me.Panel1.Controls.Add(Me.Txt_SDnameFirst)
        Me.Panel1.Controls.Add(Me.Txt_Sponsors)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Txt_ClubName)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Txt_DateRange)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Txt_MainTrophy)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Txt_Airfield)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Txt_EventName)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Label26)
        Me.Panel1.Location = New System.Drawing.Point(195, 10)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(430, 433)
        Me.Panel1.TabIndex = 214
        '
        'Lab_LongText
        '
        Me.Lab_LongText.AutoSize = True
        Me.Lab_LongText.BackColor = System.Drawing.Color.Transparent
        Me.Lab_LongText.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lab_LongText.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_LongText.ForeColor = System.Drawing.Color.DarkRed
        Me.Lab_LongText.Location = New System.Drawing.Point(369, 213)
        Me.Lab_LongText.Name = "Lab_LongText"
        Me.Lab_LongText.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lab_LongText.Size = New System.Drawing.Size(42, 12)
        Me.Lab_LongText.TabIndex = 600
        Me.Lab_LongText.Text = "Too long!"
        '
        'Txt_FDnameFirst
        '
        Me.Txt_FDnameFirst.BackColor = System.Drawing.Color.SeaShell
        Me.Txt_FDnameFirst.Location = New System.Drawing.Point(131, 237)
        Me.Txt_FDnameFirst.MaxLength = 25
        Me.Txt_FDnameFirst.Name = "Txt_FDnameFirst"
        Me.Txt_FDnameFirst.Size = New System.Drawing.Size(227, 20)
        Me.Txt_FDnameFirst.TabIndex = 9
        '
        'Txt_CDnameLast
        '
        Me.Txt_CDnameLast.BackColor = System.Drawing.Color.SeaShell
        Me.Txt_CDnameLast.Location = New System.Drawing.Point(131, 209)
        Me.Txt_CDnameLast.MaxLength = 25
        Me.Txt_CDnameLast.Name = "Txt_CDnameLast"
        Me.Txt_CDnameLast.Size = New System.Drawing.Size(227, 20)
        Me.Txt_CDnameLast.TabIndex = 7
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(103, 312)
        Me.Label21.Name = "Label21"
        Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label21.Size = New System.Drawing.Size(26, 12)
        Me.Label21.TabIndex = 599
        Me.Label21.Text = "Last:"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(103, 290)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label20.Size = New System.Drawing.Size(27, 12)
        Me.Label20.TabIndex = 598
        Me.Label20.Text = "First:"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(103, 263)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(26, 12)
        Me.Label19.TabIndex = 599
        Me.Label19.Text = "Last:"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(103, 241)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label18.Size = New System.Drawing.Size(27, 12)
        Me.Label18.TabIndex = 598
        Me.Label18.Text = "First:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(102, 213)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(26, 12)
        Me.Label8.TabIndex = 599
        Me.Label8.Text = "Last:"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(102, 191)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(27, 12)
        Me.Label16.TabIndex = 598
        Me.Label16.Text = "First:"
        '
        'Lab_OriginalFilename
        '
        Me.Lab_OriginalFilename.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_OriginalFilename.Location = New System.Drawing.Point(9, 408)
        Me.Lab_OriginalFilename.Name = "Lab_OriginalFilename"
        Me.Lab_OriginalFilename.Size = New System.Drawing.Size(405, 17)
        Me.Lab_OriginalFilename.TabIndex = 597
        Me.Lab_OriginalFilename.Text = "Old Filename set in code ..."
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24.Location = New System.Drawing.Point(9, 392)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(312, 12)
        Me.Label24.TabIndex = 590
        Me.Label24.Text = "Original filename used for Sequence Images and the ftp client file status log:"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label22.Location = New System.Drawing.Point(134, 172)
        Me.Label22.Name = "Label22"
        Me.Label22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label22.Size = New System.Drawing.Size(30, 12)
        Me.Label22.TabIndex = 586
        Me.Label22.Text = "Name"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(369, 172)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(32, 12)
        Me.Label14.TabIndex = 586
        Me.Label14.Text = "Nation"
        '
        'Txt_FDnameLast
        '
        Me.Txt_FDnameLast.BackColor = System.Drawing.Color.SeaShell
        Me.Txt_FDnameLast.Location = New System.Drawing.Point(131, 259)
        Me.Txt_FDnameLast.MaxLength = 25
        Me.Txt_FDnameLast.Name = "Txt_FDnameLast"
        Me.Txt_FDnameLast.Size = New System.Drawing.Size(227, 20)
        Me.Txt_FDnameLast.TabIndex = 10
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(9, 240)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(75, 13)
        Me.Label13.TabIndex = 582
        Me.Label13.Text = "Flight Director:"
        '
        'Txt_CDnameFirst
        '
        Me.Txt_CDnameFirst.BackColor = System.Drawing.Color.SeaShell
        Me.Txt_CDnameFirst.Location = New System.Drawing.Point(131, 187)
        Me.Txt_CDnameFirst.MaxLength = 25
        Me.Txt_CDnameFirst.Name = "Txt_CDnameFirst"
        Me.Txt_CDnameFirst.Size = New System.Drawing.Size(227, 20)
        Me.Txt_CDnameFirst.TabIndex = 6
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(8, 335)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(76, 13)
        Me.Label10.TabIndex = 578
        Me.Label10.Text = "Scorer's Email:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(9, 190)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(86, 13)
        Me.Label12.TabIndex = 579
        Me.Label12.Text = "Contest Director:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(9, 289)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(86, 13)
        Me.Label11.TabIndex = 579
        Me.Label11.Text = "Scoring Director:"
        '
        'HdrStrip_10
        '
        Me.HdrStrip_10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HdrStrip_10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HdrStrip_10.ForeColor = System.Drawing.Color.White
        Me.HdrStrip_10.Location = New System.Drawing.Point(0, 0)
        Me.HdrStrip_10.Name = "HdrStrip_10"
        Me.HdrStrip_10.Size = New System.Drawing.Size(528, 23)
        Me.HdrStrip_10.TabIndex = 2
        Me.HdrStrip_10.Text = "   Contest file details: "
        Me.HdrStrip_10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.SeaShell
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label15.Location = New System.Drawing.Point(8, 6)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(165, 41)
        Me.Label15.TabIndex = 15
        Me.Label15.Text = "To Save another copy of this file with a different filename you should use menu " & _
    "item -"
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.SeaShell
        Me.Label17.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label17.Location = New System.Drawing.Point(8, 78)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(167, 120)
        Me.Label17.TabIndex = 588
        Me.Label17.Text = resources.GetString("Label17.Text")
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.SeaShell
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label23.Location = New System.Drawing.Point(23, 47)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(127, 28)
        Me.Label23.TabIndex = 15
        Me.Label23.Text = "Save a Copy of this contest file As ..."
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.SeaShell
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.DarkRed
        Me.Label25.Location = New System.Drawing.Point(25, 78)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(49, 13)
        Me.Label25.TabIndex = 15
        Me.Label25.Text = "NEVER"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.SeaShell
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Lab_Explain)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Location = New System.Drawing.Point(9, 10)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(180, 190)
        Me.Panel2.TabIndex = 589
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.SeaShell
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Label25)
        Me.Panel3.Controls.Add(Me.Label17)
        Me.Panel3.Controls.Add(Me.Label15)
        Me.Panel3.Controls.Add(Me.Label23)
        Me.Panel3.Location = New System.Drawing.Point(9, 206)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(180, 207)
        Me.Panel3.TabIndex = 589
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label26.Location = New System.Drawing.Point(357, 366)
        Me.Label26.Name = "Label26"
        Me.Label26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label26.Size = New System.Drawing.Size(24, 13)
        Me.Label26.TabIndex = 578
        Me.Label26.Text = ".ctx"
        '
        'Frm_ContestFileChange
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(632, 453)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Btn_CloseExit)
        Me.Controls.Add(Me.Pbx_Help)
        Me.Controls.Add(Me.Panel1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 29)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_ContestFileChange"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text = "    Edit / revise some Contest File information"
        CType(Me.Pbx_Help, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Public WithEvents Txt_FileName As System.Windows.Forms.TextBox
    Public WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Lab_Explain As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents HdrStrip_10 As System.Windows.Forms.Label
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents Txt_SdEmail As System.Windows.Forms.TextBox
    Public WithEvents Txt_SDnameFirst As System.Windows.Forms.TextBox
    Friend WithEvents Pbx_Help As System.Windows.Forms.PictureBox
    Friend WithEvents Txt_CDnameFirst As System.Windows.Forms.TextBox
    Public WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Txt_FDnameLast As System.Windows.Forms.TextBox
    Public WithEvents Label13 As System.Windows.Forms.Label
    Public WithEvents ComboTeamSD As System.Windows.Forms.ComboBox
    Public WithEvents ComboTeamFD As System.Windows.Forms.ComboBox
    Public WithEvents ComboTeamCD As System.Windows.Forms.ComboBox
    Public WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Btn_CloseExit As System.Windows.Forms.Button
    Public WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Lab_OriginalFilename As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Txt_FDnameFirst As System.Windows.Forms.TextBox
    Friend WithEvents Txt_CDnameLast As System.Windows.Forms.TextBox
    Public WithEvents Txt_SDnameLast As System.Windows.Forms.TextBox
    Public WithEvents Label21 As System.Windows.Forms.Label
    Public WithEvents Label20 As System.Windows.Forms.Label
    Public WithEvents Label19 As System.Windows.Forms.Label
    Public WithEvents Label18 As System.Windows.Forms.Label
    Public WithEvents Label22 As System.Windows.Forms.Label
    Public WithEvents Lab_LongText As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Public WithEvents Label26 As System.Windows.Forms.Label
End Class
