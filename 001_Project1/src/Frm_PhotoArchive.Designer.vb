<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_PhotoArchive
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_PhotoArchive))
        Me.Tab_ImpExpPhotos = New System.Windows.Forms.TabControl()
        Me.TabPage_Imp = New System.Windows.Forms.TabPage()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Lab_RefreshingImp = New System.Windows.Forms.Label()
        Me.Pbx_HelpImp = New System.Windows.Forms.PictureBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Chk_PilotsFirst = New System.Windows.Forms.CheckBox()
        Me.Rad_FnameList = New System.Windows.Forms.RadioButton()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Rad_TeamList = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Rad_PnumList = New System.Windows.Forms.RadioButton()
        Me.Rad_LnameList = New System.Windows.Forms.RadioButton()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Lab_HaveNoPhoto = New System.Windows.Forms.Label()
        Me.Lab_HavePhoto = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Btn_ClearImpSelections = New System.Windows.Forms.Button()
        Me.Flp_Import = New System.Windows.Forms.FlowLayoutPanel()
        Me.LstV_ArchNames = New System.Windows.Forms.ListView()
        Me.Names = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.PilotNum = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Team = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Position = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Rad_FnameImp = New System.Windows.Forms.RadioButton()
        Me.Rad_TeamImp = New System.Windows.Forms.RadioButton()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Rad_LnameImp = New System.Windows.Forms.RadioButton()
        Me.Pbox_RedGreenImp = New System.Windows.Forms.PictureBox()
        Me.Pbox_GreenImp = New System.Windows.Forms.PictureBox()
        Me.Pbox_RedImp = New System.Windows.Forms.PictureBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Lab_PhotosAvailable = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Btn_GetNewPhoto = New System.Windows.Forms.Button()
        Me.Pan_PicAndFlagArch = New System.Windows.Forms.Panel()
        Me.Lab_NoTeamSetArch = New System.Windows.Forms.Label()
        Me.Lab_NoPhotoArch = New System.Windows.Forms.Label()
        Me.Pbx_PilotArch = New System.Windows.Forms.PictureBox()
        Me.Pbx_TeamArch = New System.Windows.Forms.PictureBox()
        Me.Lab_TLA_Arch = New System.Windows.Forms.Label()
        Me.TabPage_Exp = New System.Windows.Forms.TabPage()
        Me.Pbox_GreenExp = New System.Windows.Forms.PictureBox()
        Me.Pbox_RedGreenExp = New System.Windows.Forms.PictureBox()
        Me.Pbox_RedExp = New System.Windows.Forms.PictureBox()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Lab_FileCount = New System.Windows.Forms.Label()
        Me.Lab_FilesSelected = New System.Windows.Forms.Label()
        Me.Pbx_HelpExp = New System.Windows.Forms.PictureBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Btn_ClearExpSelections = New System.Windows.Forms.Button()
        Me.Flp_Export = New System.Windows.Forms.FlowLayoutPanel()
        Me.Lab_RefreshingExp = New System.Windows.Forms.Label()
        Me.Lab_SourceFolder = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Rad_FnameExp = New System.Windows.Forms.RadioButton()
        Me.Rad_TeamExp = New System.Windows.Forms.RadioButton()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Rad_LnameExp = New System.Windows.Forms.RadioButton()
        Me.Btn_UploadPhotos = New System.Windows.Forms.Button()
        Me.GroupBox_SendInfo = New System.Windows.Forms.GroupBox()
        Me.Lst_TxLog = New System.Windows.Forms.ListBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ImageList_NatFlags = New System.Windows.Forms.ImageList(Me.components)
        Me.F7 = New System.Windows.Forms.Label()
        Me.Timer_FtpUpdates = New System.Windows.Forms.Timer(Me.components)
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Tab_ImpExpPhotos.SuspendLayout()
        Me.TabPage_Imp.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.Pbx_HelpImp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel7.SuspendLayout()
        CType(Me.Pbox_RedGreenImp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pbox_GreenImp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pbox_RedImp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pan_PicAndFlagArch.SuspendLayout()
        CType(Me.Pbx_PilotArch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pbx_TeamArch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage_Exp.SuspendLayout()
        CType(Me.Pbox_GreenExp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pbox_RedGreenExp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pbox_RedExp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pbx_HelpExp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.GroupBox_SendInfo.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Tab_ImpExpPhotos
        '
        Me.Tab_ImpExpPhotos.Controls.Add(Me.TabPage_Imp)
        Me.Tab_ImpExpPhotos.Controls.Add(Me.TabPage_Exp)
        Me.Tab_ImpExpPhotos.Location = New System.Drawing.Point(8, 8)
        Me.Tab_ImpExpPhotos.Name = "Tab_ImpExpPhotos"
        Me.Tab_ImpExpPhotos.SelectedIndex = 0
        Me.Tab_ImpExpPhotos.Size = New System.Drawing.Size(878, 585)
        Me.Tab_ImpExpPhotos.TabIndex = 545
        '
        'TabPage_Imp
        '
        Me.TabPage_Imp.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabPage_Imp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage_Imp.Controls.Add(Me.Panel3)
        Me.TabPage_Imp.Controls.Add(Me.Lab_RefreshingImp)
        Me.TabPage_Imp.Controls.Add(Me.Pbx_HelpImp)
        Me.TabPage_Imp.Controls.Add(Me.Panel1)
        Me.TabPage_Imp.Controls.Add(Me.Btn_ClearImpSelections)
        Me.TabPage_Imp.Controls.Add(Me.Flp_Import)
        Me.TabPage_Imp.Controls.Add(Me.LstV_ArchNames)
        Me.TabPage_Imp.Controls.Add(Me.Panel7)
        Me.TabPage_Imp.Controls.Add(Me.Pbox_RedGreenImp)
        Me.TabPage_Imp.Controls.Add(Me.Pbox_GreenImp)
        Me.TabPage_Imp.Controls.Add(Me.Pbox_RedImp)
        Me.TabPage_Imp.Controls.Add(Me.Label15)
        Me.TabPage_Imp.Controls.Add(Me.Lab_PhotosAvailable)
        Me.TabPage_Imp.Controls.Add(Me.Label6)
        Me.TabPage_Imp.Controls.Add(Me.Btn_GetNewPhoto)
        Me.TabPage_Imp.Controls.Add(Me.Pan_PicAndFlagArch)
        Me.TabPage_Imp.Location = New System.Drawing.Point(4, 22)
        Me.TabPage_Imp.Name = "TabPage_Imp"
        Me.TabPage_Imp.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage_Imp.Size = New System.Drawing.Size(870, 559)
        Me.TabPage_Imp.TabIndex = 0
        Me.TabPage_Imp.Text = "  Import photos from the online Archive  "
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.SeaShell
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Label34)
        Me.Panel3.Controls.Add(Me.Label63)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Location = New System.Drawing.Point(10, 393)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(242, 111)
        Me.Panel3.TabIndex = 550
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.SeaShell
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label34.Location = New System.Drawing.Point(7, 6)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(225, 52)
        Me.Label34.TabIndex = 546
        Me.Label34.Text = "1. Select a target Pilot/Official in the list above" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2. Select a photo from the panel on the right" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "3. Click the 'Import ...' b" & _
            "utton to download" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    the photo and link it to this person."
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.BackColor = System.Drawing.Color.SeaShell
        Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label63.Location = New System.Drawing.Point(7, 61)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(227, 26)
        Me.Label63.TabIndex = 546
        Me.Label63.Text = "If necessary the new photo will replace the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "original one stored in y" & _
            "our DRARATIA photos folder."
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.SeaShell
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.DarkRed
        Me.Label2.Location = New System.Drawing.Point(7, 87)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(224, 15)
        Me.Label2.TabIndex = 546
        Me.Label2.Text = "Note:  this operation can not be undone!"
        '
        'Lab_RefreshingImp
        '
        Me.Lab_RefreshingImp.AutoSize = True
        Me.Lab_RefreshingImp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_RefreshingImp.ForeColor = System.Drawing.Color.Gray
        Me.Lab_RefreshingImp.Location = New System.Drawing.Point(530, 166)
        Me.Lab_RefreshingImp.Name = "Lab_RefreshingImp"
        Me.Lab_RefreshingImp.Size = New System.Drawing.Size(144, 15)
        Me.Lab_RefreshingImp.TabIndex = 560
        Me.Lab_RefreshingImp.Text = "Building the Archive list ..."
        Me.Lab_RefreshingImp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pbx_HelpImp
        '
        Me.Pbx_HelpImp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Pbx_HelpImp.Location = New System.Drawing.Point(221, 523)
        Me.Pbx_HelpImp.Name = "Pbx_HelpImp"
        Me.Pbx_HelpImp.Size = New System.Drawing.Size(23, 23)
        Me.Pbx_HelpImp.TabIndex = 578
        Me.Pbx_HelpImp.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Chk_PilotsFirst)
        Me.Panel1.Controls.Add(Me.Rad_FnameList)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.Rad_TeamList)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Rad_PnumList)
        Me.Panel1.Controls.Add(Me.Rad_LnameList)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.Lab_HaveNoPhoto)
        Me.Panel1.Controls.Add(Me.Lab_HavePhoto)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Location = New System.Drawing.Point(12, 339)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(241, 55)
        Me.Panel1.TabIndex = 545
        '
        'Chk_PilotsFirst
        '
        Me.Chk_PilotsFirst.AutoSize = True
        Me.Chk_PilotsFirst.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_PilotsFirst.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Chk_PilotsFirst.Location = New System.Drawing.Point(6, 34)
        Me.Chk_PilotsFirst.Name = "Chk_PilotsFirst"
        Me.Chk_PilotsFirst.Size = New System.Drawing.Size(171, 16)
        Me.Chk_PilotsFirst.TabIndex = 547
        Me.Chk_PilotsFirst.Text = "List the Pilots first, then the Officials"
        Me.Chk_PilotsFirst.UseVisualStyleBackColor = True
        '
        'Rad_FnameList
        '
        Me.Rad_FnameList.AutoSize = True
        Me.Rad_FnameList.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rad_FnameList.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Rad_FnameList.Location = New System.Drawing.Point(46, 16)
        Me.Rad_FnameList.Name = "Rad_FnameList"
        Me.Rad_FnameList.Size = New System.Drawing.Size(67, 16)
        Me.Rad_FnameList.TabIndex = 54
        Me.Rad_FnameList.TabStop = True
        Me.Rad_FnameList.Text = "First name"
        Me.Rad_FnameList.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(120, 1)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(14, 13)
        Me.Label8.TabIndex = 35
        Me.Label8.Text = "□"
        '
        'Rad_TeamList
        '
        Me.Rad_TeamList.AutoSize = True
        Me.Rad_TeamList.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rad_TeamList.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Rad_TeamList.Location = New System.Drawing.Point(181, 16)
        Me.Rad_TeamList.Name = "Rad_TeamList"
        Me.Rad_TeamList.Size = New System.Drawing.Size(46, 16)
        Me.Rad_TeamList.TabIndex = 56
        Me.Rad_TeamList.TabStop = True
        Me.Rad_TeamList.Text = "Team"
        Me.Rad_TeamList.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(3, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(37, 12)
        Me.Label1.TabIndex = 35
        Me.Label1.Text = "Sort by:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(28, 1)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(14, 13)
        Me.Label3.TabIndex = 35
        Me.Label3.Text = "●"
        '
        'Rad_PnumList
        '
        Me.Rad_PnumList.AutoSize = True
        Me.Rad_PnumList.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rad_PnumList.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Rad_PnumList.Location = New System.Drawing.Point(181, 33)
        Me.Rad_PnumList.Name = "Rad_PnumList"
        Me.Rad_PnumList.Size = New System.Drawing.Size(56, 16)
        Me.Rad_PnumList.TabIndex = 55
        Me.Rad_PnumList.TabStop = True
        Me.Rad_PnumList.Text = "Number"
        Me.Rad_PnumList.UseVisualStyleBackColor = True
        '
        'Rad_LnameList
        '
        Me.Rad_LnameList.AutoSize = True
        Me.Rad_LnameList.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rad_LnameList.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Rad_LnameList.Location = New System.Drawing.Point(114, 16)
        Me.Rad_LnameList.Name = "Rad_LnameList"
        Me.Rad_LnameList.Size = New System.Drawing.Size(66, 16)
        Me.Rad_LnameList.TabIndex = 53
        Me.Rad_LnameList.TabStop = True
        Me.Rad_LnameList.Text = "Last name"
        Me.Rad_LnameList.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(132, 2)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(63, 12)
        Me.Label10.TabIndex = 35
        Me.Label10.Text = "have no photo"
        '
        'Lab_HaveNoPhoto
        '
        Me.Lab_HaveNoPhoto.BackColor = System.Drawing.Color.Transparent
        Me.Lab_HaveNoPhoto.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lab_HaveNoPhoto.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_HaveNoPhoto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_HaveNoPhoto.Location = New System.Drawing.Point(100, 2)
        Me.Lab_HaveNoPhoto.Name = "Lab_HaveNoPhoto"
        Me.Lab_HaveNoPhoto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lab_HaveNoPhoto.Size = New System.Drawing.Size(20, 12)
        Me.Lab_HaveNoPhoto.TabIndex = 35
        Me.Lab_HaveNoPhoto.Text = "999"
        Me.Lab_HaveNoPhoto.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Lab_HavePhoto
        '
        Me.Lab_HavePhoto.BackColor = System.Drawing.Color.Transparent
        Me.Lab_HavePhoto.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lab_HavePhoto.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_HavePhoto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_HavePhoto.Location = New System.Drawing.Point(8, 2)
        Me.Lab_HavePhoto.Name = "Lab_HavePhoto"
        Me.Lab_HavePhoto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lab_HavePhoto.Size = New System.Drawing.Size(20, 12)
        Me.Lab_HavePhoto.TabIndex = 35
        Me.Lab_HavePhoto.Text = "888"
        Me.Lab_HavePhoto.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(39, 2)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(58, 12)
        Me.Label9.TabIndex = 35
        Me.Label9.Text = "have a photo"
        '
        'Btn_ClearImpSelections
        '
        Me.Btn_ClearImpSelections.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_ClearImpSelections.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_ClearImpSelections.ForeColor = System.Drawing.Color.DarkRed
        Me.Btn_ClearImpSelections.Image = CType(resources.GetObject("Btn_ClearImpSelections.Image"), System.Drawing.Image)
        Me.Btn_ClearImpSelections.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_ClearImpSelections.Location = New System.Drawing.Point(297, 7)
        Me.Btn_ClearImpSelections.Name = "Btn_ClearImpSelections"
        Me.Btn_ClearImpSelections.Size = New System.Drawing.Size(66, 23)
        Me.Btn_ClearImpSelections.TabIndex = 561
        Me.Btn_ClearImpSelections.Text = "Clear all"
        Me.Btn_ClearImpSelections.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Btn_ClearImpSelections, "Clear the current Import selections")
        Me.Btn_ClearImpSelections.UseVisualStyleBackColor = True
        '
        'Flp_Import
        '
        Me.Flp_Import.AutoScroll = True
        Me.Flp_Import.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.Flp_Import.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Flp_Import.Location = New System.Drawing.Point(379, 36)
        Me.Flp_Import.Name = "Flp_Import"
        Me.Flp_Import.Size = New System.Drawing.Size(480, 510)
        Me.Flp_Import.TabIndex = 551
        '
        'LstV_ArchNames
        '
        Me.LstV_ArchNames.BackColor = System.Drawing.Color.Ivory
        Me.LstV_ArchNames.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Names, Me.PilotNum, Me.Team, Me.Position})
        Me.LstV_ArchNames.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LstV_ArchNames.FullRowSelect = True
        Me.LstV_ArchNames.GridLines = True
        Me.LstV_ArchNames.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.LstV_ArchNames.HideSelection = False
        Me.LstV_ArchNames.Location = New System.Drawing.Point(10, 36)
        Me.LstV_ArchNames.MultiSelect = False
        Me.LstV_ArchNames.Name = "LstV_ArchNames"
        Me.LstV_ArchNames.Size = New System.Drawing.Size(353, 300)
        Me.LstV_ArchNames.TabIndex = 544
        Me.LstV_ArchNames.UseCompatibleStateImageBehavior = False
        Me.LstV_ArchNames.View = System.Windows.Forms.View.Details
        '
        'Names
        '
        Me.Names.DisplayIndex = 1
        Me.Names.Text = "Pilots and Officials Names"
        Me.Names.Width = 160
        '
        'PilotNum
        '
        Me.PilotNum.DisplayIndex = 0
        Me.PilotNum.Text = "№"
        Me.PilotNum.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.PilotNum.Width = 30
        '
        'Team
        '
        Me.Team.Text = "Team"
        Me.Team.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Team.Width = 42
        '
        'Position
        '
        Me.Position.Text = "Position"
        Me.Position.Width = 100
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.Rad_FnameImp)
        Me.Panel7.Controls.Add(Me.Rad_TeamImp)
        Me.Panel7.Controls.Add(Me.Label36)
        Me.Panel7.Controls.Add(Me.Rad_LnameImp)
        Me.Panel7.Location = New System.Drawing.Point(623, 7)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(236, 23)
        Me.Panel7.TabIndex = 559
        '
        'Rad_FnameImp
        '
        Me.Rad_FnameImp.AutoSize = True
        Me.Rad_FnameImp.BackColor = System.Drawing.Color.Transparent
        Me.Rad_FnameImp.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rad_FnameImp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(168, Byte), Integer))
        Me.Rad_FnameImp.Location = New System.Drawing.Point(44, 4)
        Me.Rad_FnameImp.Name = "Rad_FnameImp"
        Me.Rad_FnameImp.Size = New System.Drawing.Size(67, 16)
        Me.Rad_FnameImp.TabIndex = 54
        Me.Rad_FnameImp.TabStop = True
        Me.Rad_FnameImp.Text = "First name"
        Me.Rad_FnameImp.UseVisualStyleBackColor = False
        '
        'Rad_TeamImp
        '
        Me.Rad_TeamImp.AutoSize = True
        Me.Rad_TeamImp.BackColor = System.Drawing.Color.Transparent
        Me.Rad_TeamImp.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rad_TeamImp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(168, Byte), Integer))
        Me.Rad_TeamImp.Location = New System.Drawing.Point(185, 4)
        Me.Rad_TeamImp.Name = "Rad_TeamImp"
        Me.Rad_TeamImp.Size = New System.Drawing.Size(46, 16)
        Me.Rad_TeamImp.TabIndex = 56
        Me.Rad_TeamImp.TabStop = True
        Me.Rad_TeamImp.Text = "Team"
        Me.Rad_TeamImp.UseVisualStyleBackColor = False
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(168, Byte), Integer))
        Me.Label36.Location = New System.Drawing.Point(3, 6)
        Me.Label36.Name = "Label36"
        Me.Label36.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label36.Size = New System.Drawing.Size(37, 12)
        Me.Label36.TabIndex = 35
        Me.Label36.Text = "Sort by:"
        '
        'Rad_LnameImp
        '
        Me.Rad_LnameImp.AutoSize = True
        Me.Rad_LnameImp.BackColor = System.Drawing.Color.Transparent
        Me.Rad_LnameImp.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rad_LnameImp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(168, Byte), Integer))
        Me.Rad_LnameImp.Location = New System.Drawing.Point(115, 4)
        Me.Rad_LnameImp.Name = "Rad_LnameImp"
        Me.Rad_LnameImp.Size = New System.Drawing.Size(66, 16)
        Me.Rad_LnameImp.TabIndex = 53
        Me.Rad_LnameImp.TabStop = True
        Me.Rad_LnameImp.Text = "Last name"
        Me.Rad_LnameImp.UseVisualStyleBackColor = False
        '
        'Pbox_RedGreenImp
        '
        Me.Pbox_RedGreenImp.BackgroundImage = CType(resources.GetObject("Pbox_RedGreenImp.BackgroundImage"), System.Drawing.Image)
        Me.Pbox_RedGreenImp.ErrorImage = Nothing
        Me.Pbox_RedGreenImp.InitialImage = Nothing
        Me.Pbox_RedGreenImp.Location = New System.Drawing.Point(355, 84)
        Me.Pbox_RedGreenImp.Name = "Pbox_RedGreenImp"
        Me.Pbox_RedGreenImp.Size = New System.Drawing.Size(23, 23)
        Me.Pbox_RedGreenImp.TabIndex = 552
        Me.Pbox_RedGreenImp.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Pbox_RedGreenImp, "Connection attempted ...")
        '
        'Pbox_GreenImp
        '
        Me.Pbox_GreenImp.BackgroundImage = CType(resources.GetObject("Pbox_GreenImp.BackgroundImage"), System.Drawing.Image)
        Me.Pbox_GreenImp.ErrorImage = Nothing
        Me.Pbox_GreenImp.InitialImage = Nothing
        Me.Pbox_GreenImp.Location = New System.Drawing.Point(355, 109)
        Me.Pbox_GreenImp.Name = "Pbox_GreenImp"
        Me.Pbox_GreenImp.Size = New System.Drawing.Size(23, 23)
        Me.Pbox_GreenImp.TabIndex = 553
        Me.Pbox_GreenImp.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Pbox_GreenImp, "Upload in progress ...")
        '
        'Pbox_RedImp
        '
        Me.Pbox_RedImp.BackgroundImage = CType(resources.GetObject("Pbox_RedImp.BackgroundImage"), System.Drawing.Image)
        Me.Pbox_RedImp.ErrorImage = Nothing
        Me.Pbox_RedImp.InitialImage = Nothing
        Me.Pbox_RedImp.Location = New System.Drawing.Point(187, 523)
        Me.Pbox_RedImp.Name = "Pbox_RedImp"
        Me.Pbox_RedImp.Size = New System.Drawing.Size(23, 23)
        Me.Pbox_RedImp.TabIndex = 551
        Me.Pbox_RedImp.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Pbox_RedImp, "No connection ....")
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(176, 505)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(54, 12)
        Me.Label15.TabIndex = 550
        Me.Label15.Text = "Processing:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lab_PhotosAvailable
        '
        Me.Lab_PhotosAvailable.AutoSize = True
        Me.Lab_PhotosAvailable.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_PhotosAvailable.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_PhotosAvailable.Location = New System.Drawing.Point(376, 10)
        Me.Lab_PhotosAvailable.Name = "Lab_PhotosAvailable"
        Me.Lab_PhotosAvailable.Size = New System.Drawing.Size(241, 15)
        Me.Lab_PhotosAvailable.TabIndex = 546
        Me.Lab_PhotosAvailable.Text = "9999 photos are available from the Archive:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label6.Location = New System.Drawing.Point(13, 10)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(255, 15)
        Me.Label6.TabIndex = 546
        Me.Label6.Text = "List of active Pilots and Officials in this Contest"
        '
        'Btn_GetNewPhoto
        '
        Me.Btn_GetNewPhoto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_GetNewPhoto.Image = CType(resources.GetObject("Btn_GetNewPhoto.Image"), System.Drawing.Image)
        Me.Btn_GetNewPhoto.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Btn_GetNewPhoto.Location = New System.Drawing.Point(13, 510)
        Me.Btn_GetNewPhoto.Name = "Btn_GetNewPhoto"
        Me.Btn_GetNewPhoto.Size = New System.Drawing.Size(160, 38)
        Me.Btn_GetNewPhoto.TabIndex = 542
        Me.Btn_GetNewPhoto.Text = "Import the selected archive" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "photo and link it to this perso" & _
            "n "
        Me.Btn_GetNewPhoto.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Btn_GetNewPhoto, "Click to Import the selected photo from" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the Archive and link it to the selected n" & _
                "ame")
        Me.Btn_GetNewPhoto.UseVisualStyleBackColor = True
        '
        'Pan_PicAndFlagArch
        '
        Me.Pan_PicAndFlagArch.BackColor = System.Drawing.Color.Transparent
        Me.Pan_PicAndFlagArch.BackgroundImage = CType(resources.GetObject("Pan_PicAndFlagArch.BackgroundImage"), System.Drawing.Image)
        Me.Pan_PicAndFlagArch.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Pan_PicAndFlagArch.Controls.Add(Me.Lab_NoTeamSetArch)
        Me.Pan_PicAndFlagArch.Controls.Add(Me.Lab_NoPhotoArch)
        Me.Pan_PicAndFlagArch.Controls.Add(Me.Pbx_PilotArch)
        Me.Pan_PicAndFlagArch.Controls.Add(Me.Pbx_TeamArch)
        Me.Pan_PicAndFlagArch.Controls.Add(Me.Lab_TLA_Arch)
        Me.Pan_PicAndFlagArch.Location = New System.Drawing.Point(251, 343)
        Me.Pan_PicAndFlagArch.Name = "Pan_PicAndFlagArch"
        Me.Pan_PicAndFlagArch.Size = New System.Drawing.Size(125, 208)
        Me.Pan_PicAndFlagArch.TabIndex = 540
        '
        'Lab_NoTeamSetArch
        '
        Me.Lab_NoTeamSetArch.BackColor = System.Drawing.Color.Transparent
        Me.Lab_NoTeamSetArch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_NoTeamSetArch.ForeColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(168, Byte), Integer))
        Me.Lab_NoTeamSetArch.Location = New System.Drawing.Point(17, 168)
        Me.Lab_NoTeamSetArch.Name = "Lab_NoTeamSetArch"
        Me.Lab_NoTeamSetArch.Size = New System.Drawing.Size(85, 26)
        Me.Lab_NoTeamSetArch.TabIndex = 566
        Me.Lab_NoTeamSetArch.Text = "This person has" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "no Team set"
        Me.Lab_NoTeamSetArch.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lab_NoPhotoArch
        '
        Me.Lab_NoPhotoArch.AutoSize = True
        Me.Lab_NoPhotoArch.BackColor = System.Drawing.Color.White
        Me.Lab_NoPhotoArch.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lab_NoPhotoArch.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_NoPhotoArch.ForeColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(168, Byte), Integer))
        Me.Lab_NoPhotoArch.Location = New System.Drawing.Point(23, 38)
        Me.Lab_NoPhotoArch.Name = "Lab_NoPhotoArch"
        Me.Lab_NoPhotoArch.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lab_NoPhotoArch.Size = New System.Drawing.Size(72, 60)
        Me.Lab_NoPhotoArch.TabIndex = 1
        Me.Lab_NoPhotoArch.Text = "Select a" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "person to" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "display their" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "photo"
        Me.Lab_NoPhotoArch.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pbx_PilotArch
        '
        Me.Pbx_PilotArch.BackColor = System.Drawing.Color.White
        Me.Pbx_PilotArch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pbx_PilotArch.Location = New System.Drawing.Point(6, 6)
        Me.Pbx_PilotArch.Name = "Pbx_PilotArch"
        Me.Pbx_PilotArch.Size = New System.Drawing.Size(106, 149)
        Me.Pbx_PilotArch.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Pbx_PilotArch.TabIndex = 533
        Me.Pbx_PilotArch.TabStop = False
        '
        'Pbx_TeamArch
        '
        Me.Pbx_TeamArch.BackColor = System.Drawing.Color.White
        Me.Pbx_TeamArch.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Pbx_TeamArch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pbx_TeamArch.Location = New System.Drawing.Point(16, 164)
        Me.Pbx_TeamArch.Name = "Pbx_TeamArch"
        Me.Pbx_TeamArch.Size = New System.Drawing.Size(46, 34)
        Me.Pbx_TeamArch.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.Pbx_TeamArch.TabIndex = 534
        Me.Pbx_TeamArch.TabStop = False
        '
        'Lab_TLA_Arch
        '
        Me.Lab_TLA_Arch.BackColor = System.Drawing.Color.Transparent
        Me.Lab_TLA_Arch.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lab_TLA_Arch.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_TLA_Arch.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_TLA_Arch.Location = New System.Drawing.Point(10, 173)
        Me.Lab_TLA_Arch.Name = "Lab_TLA_Arch"
        Me.Lab_TLA_Arch.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lab_TLA_Arch.Size = New System.Drawing.Size(96, 16)
        Me.Lab_TLA_Arch.TabIndex = 1
        Me.Lab_TLA_Arch.Text = "TLA"
        Me.Lab_TLA_Arch.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPage_Exp
        '
        Me.TabPage_Exp.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabPage_Exp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage_Exp.Controls.Add(Me.Panel4)
        Me.TabPage_Exp.Controls.Add(Me.Pbox_GreenExp)
        Me.TabPage_Exp.Controls.Add(Me.Pbox_RedGreenExp)
        Me.TabPage_Exp.Controls.Add(Me.Pbox_RedExp)
        Me.TabPage_Exp.Controls.Add(Me.Label71)
        Me.TabPage_Exp.Controls.Add(Me.Lab_FileCount)
        Me.TabPage_Exp.Controls.Add(Me.Lab_FilesSelected)
        Me.TabPage_Exp.Controls.Add(Me.Pbx_HelpExp)
        Me.TabPage_Exp.Controls.Add(Me.Label4)
        Me.TabPage_Exp.Controls.Add(Me.Btn_ClearExpSelections)
        Me.TabPage_Exp.Controls.Add(Me.Flp_Export)
        Me.TabPage_Exp.Controls.Add(Me.Lab_RefreshingExp)
        Me.TabPage_Exp.Controls.Add(Me.Lab_SourceFolder)
        Me.TabPage_Exp.Controls.Add(Me.Panel2)
        Me.TabPage_Exp.Controls.Add(Me.Btn_UploadPhotos)
        Me.TabPage_Exp.Controls.Add(Me.GroupBox_SendInfo)
        Me.TabPage_Exp.Controls.Add(Me.Label61)
        Me.TabPage_Exp.Location = New System.Drawing.Point(4, 22)
        Me.TabPage_Exp.Name = "TabPage_Exp"
        Me.TabPage_Exp.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage_Exp.Size = New System.Drawing.Size(870, 559)
        Me.TabPage_Exp.TabIndex = 1
        Me.TabPage_Exp.Text = "  Export photos to the online Archive  "
        '
        'Pbox_GreenExp
        '
        Me.Pbox_GreenExp.BackgroundImage = CType(resources.GetObject("Pbox_GreenExp.BackgroundImage"), System.Drawing.Image)
        Me.Pbox_GreenExp.ErrorImage = Nothing
        Me.Pbox_GreenExp.InitialImage = Nothing
        Me.Pbox_GreenExp.Location = New System.Drawing.Point(787, 73)
        Me.Pbox_GreenExp.Name = "Pbox_GreenExp"
        Me.Pbox_GreenExp.Size = New System.Drawing.Size(23, 23)
        Me.Pbox_GreenExp.TabIndex = 101
        Me.Pbox_GreenExp.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Pbox_GreenExp, "Upload in progress ...")
        '
        'Pbox_RedGreenExp
        '
        Me.Pbox_RedGreenExp.BackgroundImage = CType(resources.GetObject("Pbox_RedGreenExp.BackgroundImage"), System.Drawing.Image)
        Me.Pbox_RedGreenExp.ErrorImage = Nothing
        Me.Pbox_RedGreenExp.InitialImage = Nothing
        Me.Pbox_RedGreenExp.Location = New System.Drawing.Point(758, 73)
        Me.Pbox_RedGreenExp.Name = "Pbox_RedGreenExp"
        Me.Pbox_RedGreenExp.Size = New System.Drawing.Size(23, 23)
        Me.Pbox_RedGreenExp.TabIndex = 101
        Me.Pbox_RedGreenExp.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Pbox_RedGreenExp, "Connection attempted ...")
        '
        'Pbox_RedExp
        '
        Me.Pbox_RedExp.BackgroundImage = CType(resources.GetObject("Pbox_RedExp.BackgroundImage"), System.Drawing.Image)
        Me.Pbox_RedExp.ErrorImage = Nothing
        Me.Pbox_RedExp.InitialImage = Nothing
        Me.Pbox_RedExp.Location = New System.Drawing.Point(727, 99)
        Me.Pbox_RedExp.Name = "Pbox_RedExp"
        Me.Pbox_RedExp.Size = New System.Drawing.Size(23, 23)
        Me.Pbox_RedExp.TabIndex = 101
        Me.Pbox_RedExp.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Pbox_RedExp, "No connection ....")
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.ForeColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(168, Byte), Integer))
        Me.Label71.Location = New System.Drawing.Point(659, 103)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(55, 12)
        Me.Label71.TabIndex = 2
        Me.Label71.Text = "Connection:"
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lab_FileCount
        '
        Me.Lab_FileCount.AutoSize = True
        Me.Lab_FileCount.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_FileCount.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_FileCount.Location = New System.Drawing.Point(658, 83)
        Me.Lab_FileCount.Name = "Lab_FileCount"
        Me.Lab_FileCount.Size = New System.Drawing.Size(74, 13)
        Me.Lab_FileCount.TabIndex = 2
        Me.Lab_FileCount.Text = "Files selected:"
        '
        'Lab_FilesSelected
        '
        Me.Lab_FilesSelected.AutoSize = True
        Me.Lab_FilesSelected.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_FilesSelected.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_FilesSelected.Location = New System.Drawing.Point(730, 83)
        Me.Lab_FilesSelected.Name = "Lab_FilesSelected"
        Me.Lab_FilesSelected.Size = New System.Drawing.Size(25, 13)
        Me.Lab_FilesSelected.TabIndex = 2
        Me.Lab_FilesSelected.Text = "123"
        Me.Lab_FilesSelected.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Pbx_HelpExp
        '
        Me.Pbx_HelpExp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Pbx_HelpExp.Location = New System.Drawing.Point(833, 98)
        Me.Pbx_HelpExp.Name = "Pbx_HelpExp"
        Me.Pbx_HelpExp.Size = New System.Drawing.Size(23, 23)
        Me.Pbx_HelpExp.TabIndex = 579
        Me.Pbx_HelpExp.TabStop = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.SeaShell
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(9, 38)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(310, 13)
        Me.Label5.TabIndex = 554
        Me.Label5.Text = "2.  Click 'Upload selected photos' to start the ftp transfer process"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.SeaShell
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(96, 22)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(9, 9)
        Me.PictureBox1.TabIndex = 563
        Me.PictureBox1.TabStop = False
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.BackColor = System.Drawing.Color.SeaShell
        Me.Label62.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label62.Location = New System.Drawing.Point(9, 7)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(333, 26)
        Me.Label62.TabIndex = 554
        Me.Label62.Text = "1.  Select the photos that you want to to upload to the DRARATIA Archive" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "     The green dot   " & _
            "  indicates names that already have a photo there"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label4.Location = New System.Drawing.Point(9, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(119, 15)
        Me.Label4.TabIndex = 562
        Me.Label4.Text = "Photos in your event:"
        '
        'Btn_ClearExpSelections
        '
        Me.Btn_ClearExpSelections.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_ClearExpSelections.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_ClearExpSelections.ForeColor = System.Drawing.Color.DarkRed
        Me.Btn_ClearExpSelections.Image = CType(resources.GetObject("Btn_ClearExpSelections.Image"), System.Drawing.Image)
        Me.Btn_ClearExpSelections.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_ClearExpSelections.Location = New System.Drawing.Point(423, 6)
        Me.Btn_ClearExpSelections.Name = "Btn_ClearExpSelections"
        Me.Btn_ClearExpSelections.Size = New System.Drawing.Size(66, 23)
        Me.Btn_ClearExpSelections.TabIndex = 560
        Me.Btn_ClearExpSelections.Text = "Clear all"
        Me.Btn_ClearExpSelections.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Btn_ClearExpSelections, "Clear the current Export selections")
        Me.Btn_ClearExpSelections.UseVisualStyleBackColor = True
        '
        'Flp_Export
        '
        Me.Flp_Export.AutoScroll = True
        Me.Flp_Export.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.Flp_Export.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Flp_Export.Location = New System.Drawing.Point(9, 35)
        Me.Flp_Export.Name = "Flp_Export"
        Me.Flp_Export.Size = New System.Drawing.Size(480, 512)
        Me.Flp_Export.TabIndex = 550
        '
        'Lab_RefreshingExp
        '
        Me.Lab_RefreshingExp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_RefreshingExp.ForeColor = System.Drawing.Color.Gray
        Me.Lab_RefreshingExp.Location = New System.Drawing.Point(155, 170)
        Me.Lab_RefreshingExp.Name = "Lab_RefreshingExp"
        Me.Lab_RefreshingExp.Size = New System.Drawing.Size(192, 69)
        Me.Lab_RefreshingExp.TabIndex = 551
        Me.Lab_RefreshingExp.Text = "Refreshing the list ..."
        Me.Lab_RefreshingExp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lab_SourceFolder
        '
        Me.Lab_SourceFolder.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_SourceFolder.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_SourceFolder.Location = New System.Drawing.Point(571, 533)
        Me.Lab_SourceFolder.Name = "Lab_SourceFolder"
        Me.Lab_SourceFolder.Size = New System.Drawing.Size(286, 15)
        Me.Lab_SourceFolder.TabIndex = 551
        Me.Lab_SourceFolder.Text = "Set in code ..."
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Rad_FnameExp)
        Me.Panel2.Controls.Add(Me.Rad_TeamExp)
        Me.Panel2.Controls.Add(Me.Label72)
        Me.Panel2.Controls.Add(Me.Rad_LnameExp)
        Me.Panel2.Location = New System.Drawing.Point(137, 5)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(246, 23)
        Me.Panel2.TabIndex = 558
        '
        'Rad_FnameExp
        '
        Me.Rad_FnameExp.AutoSize = True
        Me.Rad_FnameExp.BackColor = System.Drawing.Color.Transparent
        Me.Rad_FnameExp.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rad_FnameExp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(168, Byte), Integer))
        Me.Rad_FnameExp.Location = New System.Drawing.Point(46, 4)
        Me.Rad_FnameExp.Name = "Rad_FnameExp"
        Me.Rad_FnameExp.Size = New System.Drawing.Size(67, 16)
        Me.Rad_FnameExp.TabIndex = 54
        Me.Rad_FnameExp.TabStop = True
        Me.Rad_FnameExp.Text = "First name"
        Me.Rad_FnameExp.UseVisualStyleBackColor = False
        '
        'Rad_TeamExp
        '
        Me.Rad_TeamExp.AutoSize = True
        Me.Rad_TeamExp.BackColor = System.Drawing.Color.Transparent
        Me.Rad_TeamExp.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rad_TeamExp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(168, Byte), Integer))
        Me.Rad_TeamExp.Location = New System.Drawing.Point(194, 4)
        Me.Rad_TeamExp.Name = "Rad_TeamExp"
        Me.Rad_TeamExp.Size = New System.Drawing.Size(46, 16)
        Me.Rad_TeamExp.TabIndex = 56
        Me.Rad_TeamExp.TabStop = True
        Me.Rad_TeamExp.Text = "Team"
        Me.Rad_TeamExp.UseVisualStyleBackColor = False
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.BackColor = System.Drawing.Color.Transparent
        Me.Label72.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label72.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.ForeColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(168, Byte), Integer))
        Me.Label72.Location = New System.Drawing.Point(3, 6)
        Me.Label72.Name = "Label72"
        Me.Label72.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label72.Size = New System.Drawing.Size(37, 12)
        Me.Label72.TabIndex = 35
        Me.Label72.Text = "Sort by:"
        '
        'Rad_LnameExp
        '
        Me.Rad_LnameExp.AutoSize = True
        Me.Rad_LnameExp.BackColor = System.Drawing.Color.Transparent
        Me.Rad_LnameExp.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rad_LnameExp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(96, Byte), Integer), CType(CType(168, Byte), Integer))
        Me.Rad_LnameExp.Location = New System.Drawing.Point(120, 4)
        Me.Rad_LnameExp.Name = "Rad_LnameExp"
        Me.Rad_LnameExp.Size = New System.Drawing.Size(66, 16)
        Me.Rad_LnameExp.TabIndex = 53
        Me.Rad_LnameExp.TabStop = True
        Me.Rad_LnameExp.Text = "Last name"
        Me.Rad_LnameExp.UseVisualStyleBackColor = False
        '
        'Btn_UploadPhotos
        '
        Me.Btn_UploadPhotos.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_UploadPhotos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_UploadPhotos.ForeColor = System.Drawing.Color.DarkBlue
        Me.Btn_UploadPhotos.Image = CType(resources.GetObject("Btn_UploadPhotos.Image"), System.Drawing.Image)
        Me.Btn_UploadPhotos.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_UploadPhotos.Location = New System.Drawing.Point(502, 78)
        Me.Btn_UploadPhotos.Name = "Btn_UploadPhotos"
        Me.Btn_UploadPhotos.Size = New System.Drawing.Size(150, 40)
        Me.Btn_UploadPhotos.TabIndex = 105
        Me.Btn_UploadPhotos.Text = "Upload selected photos" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to the DRARATIA Archive  "
        Me.Btn_UploadPhotos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Btn_UploadPhotos.UseVisualStyleBackColor = True
        '
        'GroupBox_SendInfo
        '
        Me.GroupBox_SendInfo.Controls.Add(Me.Lst_TxLog)
        Me.GroupBox_SendInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox_SendInfo.ForeColor = System.Drawing.Color.DarkBlue
        Me.GroupBox_SendInfo.Location = New System.Drawing.Point(503, 127)
        Me.GroupBox_SendInfo.Name = "GroupBox_SendInfo"
        Me.GroupBox_SendInfo.Size = New System.Drawing.Size(354, 403)
        Me.GroupBox_SendInfo.TabIndex = 557
        Me.GroupBox_SendInfo.TabStop = False
        Me.GroupBox_SendInfo.Text = "File transfers: "
        '
        'Lst_TxLog
        '
        Me.Lst_TxLog.BackColor = System.Drawing.Color.Ivory
        Me.Lst_TxLog.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lst_TxLog.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lst_TxLog.FormattingEnabled = True
        Me.Lst_TxLog.Location = New System.Drawing.Point(11, 23)
        Me.Lst_TxLog.Name = "Lst_TxLog"
        Me.Lst_TxLog.SelectionMode = System.Windows.Forms.SelectionMode.None
        Me.Lst_TxLog.Size = New System.Drawing.Size(332, 368)
        Me.Lst_TxLog.TabIndex = 3
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label61.Location = New System.Drawing.Point(500, 533)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(73, 13)
        Me.Label61.TabIndex = 551
        Me.Label61.Text = "Source folder:"
        '
        'ImageList_NatFlags
        '
        Me.ImageList_NatFlags.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList_NatFlags.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList_NatFlags.TransparentColor = System.Drawing.Color.Transparent
        '
        'F7
        '
        Me.F7.AutoSize = True
        Me.F7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.F7.Location = New System.Drawing.Point(764, 601)
        Me.F7.Name = "F7"
        Me.F7.Size = New System.Drawing.Size(116, 12)
        Me.F7.TabIndex = 549
        Me.F7.Text = "Some 7pt text for reference"
        Me.F7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.SeaShell
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.PictureBox1)
        Me.Panel4.Controls.Add(Me.Label5)
        Me.Panel4.Controls.Add(Me.Label62)
        Me.Panel4.Location = New System.Drawing.Point(503, 12)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(354, 61)
        Me.Panel4.TabIndex = 550
        '
        'Frm_PhotoArchive
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(892, 601)
        Me.Controls.Add(Me.Tab_ImpExpPhotos)
        Me.Controls.Add(Me.F7)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_PhotoArchive"
        Me.Text = "    The DRARATIA Photo Archive Manager"
        Me.Tab_ImpExpPhotos.ResumeLayout(False)
        Me.TabPage_Imp.ResumeLayout(False)
        Me.TabPage_Imp.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.Pbx_HelpImp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        CType(Me.Pbox_RedGreenImp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pbox_GreenImp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pbox_RedImp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pan_PicAndFlagArch.ResumeLayout(False)
        Me.Pan_PicAndFlagArch.PerformLayout()
        CType(Me.Pbx_PilotArch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pbx_TeamArch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage_Exp.ResumeLayout(False)
        Me.TabPage_Exp.PerformLayout()
        CType(Me.Pbox_GreenExp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pbox_RedGreenExp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pbox_RedExp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pbx_HelpExp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox_SendInfo.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Tab_ImpExpPhotos As System.Windows.Forms.TabControl
    Friend WithEvents TabPage_Imp As System.Windows.Forms.TabPage
    Friend WithEvents TabPage_Exp As System.Windows.Forms.TabPage
    Friend WithEvents Pan_PicAndFlagArch As System.Windows.Forms.Panel
    Friend WithEvents Lab_NoTeamSetArch As System.Windows.Forms.Label
    Public WithEvents Lab_NoPhotoArch As System.Windows.Forms.Label
    Friend WithEvents Pbx_PilotArch As System.Windows.Forms.PictureBox
    Friend WithEvents Pbx_TeamArch As System.Windows.Forms.PictureBox
    Public WithEvents Lab_TLA_Arch As System.Windows.Forms.Label
    Friend WithEvents Btn_GetNewPhoto As System.Windows.Forms.Button
    Friend WithEvents Chk_PilotsFirst As System.Windows.Forms.CheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Rad_FnameList As System.Windows.Forms.RadioButton
    Friend WithEvents Rad_TeamList As System.Windows.Forms.RadioButton
    Public WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Rad_PnumList As System.Windows.Forms.RadioButton
    Friend WithEvents Rad_LnameList As System.Windows.Forms.RadioButton
    Friend WithEvents LstV_ArchNames As System.Windows.Forms.ListView
    Friend WithEvents Names As System.Windows.Forms.ColumnHeader
    Friend WithEvents PilotNum As System.Windows.Forms.ColumnHeader
    Friend WithEvents Team As System.Windows.Forms.ColumnHeader
    Friend WithEvents Position As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Lab_PhotosAvailable As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Btn_UploadPhotos As System.Windows.Forms.Button
    Friend WithEvents GroupBox_SendInfo As System.Windows.Forms.GroupBox
    Friend WithEvents Pbox_RedGreenExp As System.Windows.Forms.PictureBox
    Friend WithEvents Lab_FileCount As System.Windows.Forms.Label
    Friend WithEvents Pbox_GreenExp As System.Windows.Forms.PictureBox
    Friend WithEvents Lst_TxLog As System.Windows.Forms.ListBox
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Pbox_RedExp As System.Windows.Forms.PictureBox
    Friend WithEvents Lab_FilesSelected As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Rad_FnameExp As System.Windows.Forms.RadioButton
    Friend WithEvents Rad_TeamExp As System.Windows.Forms.RadioButton
    Public WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Rad_LnameExp As System.Windows.Forms.RadioButton
    Friend WithEvents Lab_SourceFolder As System.Windows.Forms.Label
    Friend WithEvents ImageList_NatFlags As System.Windows.Forms.ImageList
    Friend WithEvents F7 As System.Windows.Forms.Label
    Friend WithEvents Lab_RefreshingExp As System.Windows.Forms.Label
    Friend WithEvents Btn_ClearExpSelections As System.Windows.Forms.Button
    Friend WithEvents Pbox_RedGreenImp As System.Windows.Forms.PictureBox
    Friend WithEvents Pbox_GreenImp As System.Windows.Forms.PictureBox
    Friend WithEvents Pbox_RedImp As System.Windows.Forms.PictureBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Rad_FnameImp As System.Windows.Forms.RadioButton
    Friend WithEvents Rad_TeamImp As System.Windows.Forms.RadioButton
    Public WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Rad_LnameImp As System.Windows.Forms.RadioButton
    Friend WithEvents Lab_RefreshingImp As System.Windows.Forms.Label
    Friend WithEvents Flp_Export As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Flp_Import As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Btn_ClearImpSelections As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents Lab_HaveNoPhoto As System.Windows.Forms.Label
    Public WithEvents Lab_HavePhoto As System.Windows.Forms.Label
    Friend WithEvents Pbx_HelpImp As System.Windows.Forms.PictureBox
    Friend WithEvents Pbx_HelpExp As System.Windows.Forms.PictureBox
    Friend WithEvents Timer_FtpUpdates As System.Windows.Forms.Timer
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
End Class
