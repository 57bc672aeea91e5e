<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_RemoteFilesServerSetup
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_RemoteFilesServerSetup))
        Me.Pbox_Green = New System.Windows.Forms.PictureBox()
        Me.Pbox_RedGreen = New System.Windows.Forms.PictureBox()
        Me.Pbox_Red = New System.Windows.Forms.PictureBox()
        Me.Lab_Test1 = New System.Windows.Forms.Label()
        Me.ProgBar = New System.Windows.Forms.ProgressBar()
        Me.Lab_Test2 = New System.Windows.Forms.Label()
        Me.Lab_Test3 = New System.Windows.Forms.Label()
        Me.Lab_Test6 = New System.Windows.Forms.Label()
        Me.Lab_Test4 = New System.Windows.Forms.Label()
        Me.Lab_Test5 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Txt_ServerDomain = New System.Windows.Forms.TextBox()
        Me.Lab_WebSubFolder = New System.Windows.Forms.Label()
        Me.Btn_BrowseNetworkFolder = New System.Windows.Forms.Button()
        Me.Txt_ServerFolder = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Txt_Password = New System.Windows.Forms.TextBox()
        Me.Txt_UserName = New System.Windows.Forms.TextBox()
        Me.Lab_Password = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Lab_UserName = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Btn_BrowseTabStore = New System.Windows.Forms.Button()
        Me.Btn_RemoteOverview = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Txt_HashCode = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Lab_NumHexChrs = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Lab_PackageCache = New System.Windows.Forms.Label()
        Me.HdrStrip_2 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.HdrStrip_3 = New System.Windows.Forms.Label()
        Me.Panel_Server = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Btn_PwReveal = New System.Windows.Forms.Button()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Txt_FtpPort = New System.Windows.Forms.TextBox()
        Me.Lab_FtpPort = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Chk_Active = New System.Windows.Forms.CheckBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Btn_RoundTripTest = New System.Windows.Forms.Button()
        Me.HdrStrip_1 = New System.Windows.Forms.Label()
        Me.Panel_NetFolder = New System.Windows.Forms.Panel()
        Me.Lab_TargetFolder = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Rad_Server = New System.Windows.Forms.RadioButton()
        Me.Rad_TargetFolder = New System.Windows.Forms.RadioButton()
        Me.SaveList = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SaveStay = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveClose = New System.Windows.Forms.ToolStripMenuItem()
        Me.Btn_Save = New System.Windows.Forms.Button()
        Me.Timer_ResetTestItems = New System.Windows.Forms.Timer(Me.components)
        Me.Pbx_Help = New System.Windows.Forms.PictureBox()
        CType(Me.Pbox_Green, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pbox_RedGreen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pbox_Red, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel_Server.SuspendLayout()
        Me.Panel_NetFolder.SuspendLayout()
        Me.SaveList.SuspendLayout()
        CType(Me.Pbx_Help, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Pbox_Green
        '
        Me.Pbox_Green.BackgroundImage = CType(resources.GetObject("Pbox_Green.BackgroundImage"), System.Drawing.Image)
        Me.Pbox_Green.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Pbox_Green.InitialImage = Nothing
        Me.Pbox_Green.Location = New System.Drawing.Point(333, 180)
        Me.Pbox_Green.Name = "Pbox_Green"
        Me.Pbox_Green.Size = New System.Drawing.Size(23, 23)
        Me.Pbox_Green.TabIndex = 144
        Me.Pbox_Green.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Pbox_Green, "Upload in progress ...")
        '
        'Pbox_RedGreen
        '
        Me.Pbox_RedGreen.BackgroundImage = CType(resources.GetObject("Pbox_RedGreen.BackgroundImage"), System.Drawing.Image)
        Me.Pbox_RedGreen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Pbox_RedGreen.ErrorImage = Nothing
        Me.Pbox_RedGreen.InitialImage = Nothing
        Me.Pbox_RedGreen.Location = New System.Drawing.Point(361, 180)
        Me.Pbox_RedGreen.Name = "Pbox_RedGreen"
        Me.Pbox_RedGreen.Size = New System.Drawing.Size(23, 23)
        Me.Pbox_RedGreen.TabIndex = 143
        Me.Pbox_RedGreen.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Pbox_RedGreen, "Connection attempted ...")
        '
        'Pbox_Red
        '
        Me.Pbox_Red.BackgroundImage = CType(resources.GetObject("Pbox_Red.BackgroundImage"), System.Drawing.Image)
        Me.Pbox_Red.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Pbox_Red.ErrorImage = Nothing
        Me.Pbox_Red.InitialImage = Nothing
        Me.Pbox_Red.Location = New System.Drawing.Point(481, 180)
        Me.Pbox_Red.Name = "Pbox_Red"
        Me.Pbox_Red.Size = New System.Drawing.Size(23, 23)
        Me.Pbox_Red.TabIndex = 142
        Me.Pbox_Red.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Pbox_Red, "No connection ....")
        '
        'Lab_Test1
        '
        Me.Lab_Test1.AutoSize = True
        Me.Lab_Test1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_Test1.ForeColor = System.Drawing.Color.DarkRed
        Me.Lab_Test1.Location = New System.Drawing.Point(146, 208)
        Me.Lab_Test1.Name = "Lab_Test1"
        Me.Lab_Test1.Size = New System.Drawing.Size(48, 24)
        Me.Lab_Test1.TabIndex = 133
        Me.Lab_Test1.Text = "Contact" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the Server"
        Me.Lab_Test1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ProgBar
        '
        Me.ProgBar.Location = New System.Drawing.Point(148, 238)
        Me.ProgBar.Name = "ProgBar"
        Me.ProgBar.Size = New System.Drawing.Size(367, 10)
        Me.ProgBar.TabIndex = 140
        '
        'Lab_Test2
        '
        Me.Lab_Test2.AutoSize = True
        Me.Lab_Test2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_Test2.ForeColor = System.Drawing.Color.DarkRed
        Me.Lab_Test2.Location = New System.Drawing.Point(213, 208)
        Me.Lab_Test2.Name = "Lab_Test2"
        Me.Lab_Test2.Size = New System.Drawing.Size(35, 24)
        Me.Lab_Test2.TabIndex = 135
        Me.Lab_Test2.Text = "Send a" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "test file"
        Me.Lab_Test2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Lab_Test3
        '
        Me.Lab_Test3.AutoSize = True
        Me.Lab_Test3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_Test3.ForeColor = System.Drawing.Color.DarkRed
        Me.Lab_Test3.Location = New System.Drawing.Point(269, 209)
        Me.Lab_Test3.Name = "Lab_Test3"
        Me.Lab_Test3.Size = New System.Drawing.Size(50, 24)
        Me.Lab_Test3.TabIndex = 134
        Me.Lab_Test3.Text = "Retrieve" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the test file"
        Me.Lab_Test3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Lab_Test6
        '
        Me.Lab_Test6.AutoSize = True
        Me.Lab_Test6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_Test6.ForeColor = System.Drawing.Color.DarkRed
        Me.Lab_Test6.Location = New System.Drawing.Point(472, 209)
        Me.Lab_Test6.Name = "Lab_Test6"
        Me.Lab_Test6.Size = New System.Drawing.Size(41, 24)
        Me.Lab_Test6.TabIndex = 136
        Me.Lab_Test6.Text = "System" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "verified !"
        Me.Lab_Test6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Lab_Test4
        '
        Me.Lab_Test4.AutoSize = True
        Me.Lab_Test4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_Test4.ForeColor = System.Drawing.Color.DarkRed
        Me.Lab_Test4.Location = New System.Drawing.Point(337, 209)
        Me.Lab_Test4.Name = "Lab_Test4"
        Me.Lab_Test4.Size = New System.Drawing.Size(48, 24)
        Me.Lab_Test4.TabIndex = 139
        Me.Lab_Test4.Text = "Confirm" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "file is valid"
        Me.Lab_Test4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Lab_Test5
        '
        Me.Lab_Test5.AutoSize = True
        Me.Lab_Test5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_Test5.ForeColor = System.Drawing.Color.DarkRed
        Me.Lab_Test5.Location = New System.Drawing.Point(404, 209)
        Me.Lab_Test5.Name = "Lab_Test5"
        Me.Lab_Test5.Size = New System.Drawing.Size(46, 24)
        Me.Lab_Test5.TabIndex = 138
        Me.Lab_Test5.Text = "Delete file" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "on server"
        Me.Lab_Test5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(13, 185)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(316, 13)
        Me.Label2.TabIndex = 137
        Me.Label2.Text = "Check that these details are correct and the server functions OK: "
        '
        'Txt_ServerDomain
        '
        Me.Txt_ServerDomain.BackColor = System.Drawing.Color.Ivory
        Me.Txt_ServerDomain.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_ServerDomain.ForeColor = System.Drawing.Color.Navy
        Me.Txt_ServerDomain.Location = New System.Drawing.Point(11, 50)
        Me.Txt_ServerDomain.MaxLength = 64
        Me.Txt_ServerDomain.Name = "Txt_ServerDomain"
        Me.Txt_ServerDomain.Size = New System.Drawing.Size(377, 20)
        Me.Txt_ServerDomain.TabIndex = 0
        Me.Txt_ServerDomain.Text = "URI"
        Me.ToolTip1.SetToolTip(Me.Txt_ServerDomain, "Enter here the domain address of the server in the format www.domain-name.com" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "You should not use the p" & _
        "refix http:// or ftp:// as these will be added automatically")
        '
        'Lab_WebSubFolder
        '
        Me.Lab_WebSubFolder.AutoSize = True
        Me.Lab_WebSubFolder.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_WebSubFolder.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_WebSubFolder.Location = New System.Drawing.Point(13, 80)
        Me.Lab_WebSubFolder.Name = "Lab_WebSubFolder"
        Me.Lab_WebSubFolder.Size = New System.Drawing.Size(92, 13)
        Me.Lab_WebSubFolder.TabIndex = 2
        Me.Lab_WebSubFolder.Text = "Sub-folder (if any):"
        '
        'Btn_BrowseNetworkFolder
        '
        Me.Btn_BrowseNetworkFolder.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_BrowseNetworkFolder.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_BrowseNetworkFolder.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn_BrowseNetworkFolder.Location = New System.Drawing.Point(455, 25)
        Me.Btn_BrowseNetworkFolder.Name = "Btn_BrowseNetworkFolder"
        Me.Btn_BrowseNetworkFolder.Size = New System.Drawing.Size(50, 21)
        Me.Btn_BrowseNetworkFolder.TabIndex = 1
        Me.Btn_BrowseNetworkFolder.Text = "Browse"
        Me.ToolTip1.SetToolTip(Me.Btn_BrowseNetworkFolder, "Browse to locate and install the correct folder" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "address on your computer or the local network")
        Me.Btn_BrowseNetworkFolder.UseVisualStyleBackColor = True
        '
        'Txt_ServerFolder
        '
        Me.Txt_ServerFolder.BackColor = System.Drawing.Color.Ivory
        Me.Txt_ServerFolder.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_ServerFolder.ForeColor = System.Drawing.Color.Navy
        Me.Txt_ServerFolder.Location = New System.Drawing.Point(11, 97)
        Me.Txt_ServerFolder.MaxLength = 30
        Me.Txt_ServerFolder.Name = "Txt_ServerFolder"
        Me.Txt_ServerFolder.Size = New System.Drawing.Size(377, 20)
        Me.Txt_ServerFolder.TabIndex = 1
        Me.Txt_ServerFolder.Text = "folder"
        Me.ToolTip1.SetToolTip(Me.Txt_ServerFolder, "If you are uploading to a sub-folder on the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "server then type the folder name in this box")
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(141, 9)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(218, 12)
        Me.Label20.TabIndex = 2
        Me.Label20.Text = "ie. send and retrieve ALL files using a network folder"
        '
        'Txt_Password
        '
        Me.Txt_Password.BackColor = System.Drawing.Color.Ivory
        Me.Txt_Password.ForeColor = System.Drawing.Color.DarkBlue
        Me.Txt_Password.Location = New System.Drawing.Point(142, 147)
        Me.Txt_Password.MaxLength = 48
        Me.Txt_Password.Name = "Txt_Password"
        Me.Txt_Password.Size = New System.Drawing.Size(246, 20)
        Me.Txt_Password.TabIndex = 3
        Me.Txt_Password.Text = "password"
        Me.ToolTip1.SetToolTip(Me.Txt_Password, "Carefully enter the exact password for the site. This will be supplied by the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "server administrator, an" & _
        "d for security reasons should NOT divulged to others")
        '
        'Txt_UserName
        '
        Me.Txt_UserName.BackColor = System.Drawing.Color.Ivory
        Me.Txt_UserName.ForeColor = System.Drawing.Color.DarkBlue
        Me.Txt_UserName.Location = New System.Drawing.Point(142, 123)
        Me.Txt_UserName.MaxLength = 48
        Me.Txt_UserName.Name = "Txt_UserName"
        Me.Txt_UserName.Size = New System.Drawing.Size(246, 20)
        Me.Txt_UserName.TabIndex = 2
        Me.Txt_UserName.Text = "username"
        Me.ToolTip1.SetToolTip(Me.Txt_UserName, "Enter the given user-name for the server. For systems other" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "than CIVA this will be supplied by your server ad" & _
        "ministrator")
        '
        'Lab_Password
        '
        Me.Lab_Password.AutoSize = True
        Me.Lab_Password.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_Password.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_Password.Location = New System.Drawing.Point(82, 150)
        Me.Lab_Password.Name = "Lab_Password"
        Me.Lab_Password.Size = New System.Drawing.Size(56, 13)
        Me.Lab_Password.TabIndex = 2
        Me.Lab_Password.Text = "Password:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.DarkRed
        Me.Label3.Location = New System.Drawing.Point(12, 11)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(512, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "This Form is for setting-up the Remote Judge Marking System, NOT for Contest Resu" & _
    "lts !!"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Lab_UserName
        '
        Me.Lab_UserName.AutoSize = True
        Me.Lab_UserName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_UserName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_UserName.Location = New System.Drawing.Point(82, 125)
        Me.Lab_UserName.Name = "Lab_UserName"
        Me.Lab_UserName.Size = New System.Drawing.Size(58, 13)
        Me.Lab_UserName.TabIndex = 2
        Me.Lab_UserName.Text = "Username:"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(103, 81)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(78, 12)
        Me.Label21.TabIndex = 2
        Me.Label21.Text = "e.g.   folder_name"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(101, 34)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(127, 12)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "e.g.   domain name or Ftp URI"
        '
        'Btn_BrowseTabStore
        '
        Me.Btn_BrowseTabStore.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_BrowseTabStore.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_BrowseTabStore.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn_BrowseTabStore.Location = New System.Drawing.Point(455, 48)
        Me.Btn_BrowseTabStore.Name = "Btn_BrowseTabStore"
        Me.Btn_BrowseTabStore.Size = New System.Drawing.Size(50, 21)
        Me.Btn_BrowseTabStore.TabIndex = 113
        Me.Btn_BrowseTabStore.Text = "Browse"
        Me.ToolTip1.SetToolTip(Me.Btn_BrowseTabStore, "Browse to select your local tablet cache")
        Me.Btn_BrowseTabStore.UseVisualStyleBackColor = True
        '
        'Btn_RemoteOverview
        '
        Me.Btn_RemoteOverview.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_RemoteOverview.Location = New System.Drawing.Point(150, 614)
        Me.Btn_RemoteOverview.Name = "Btn_RemoteOverview"
        Me.Btn_RemoteOverview.Size = New System.Drawing.Size(148, 23)
        Me.Btn_RemoteOverview.TabIndex = 130
        Me.Btn_RemoteOverview.Text = "Remote System Overview"
        Me.ToolTip1.SetToolTip(Me.Btn_RemoteOverview, "Click to see a map showing how the remote tablet" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "system and DRARATIA communicate with each other")
        Me.Btn_RemoteOverview.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(10, 33)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(306, 13)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Browse to specifiy the local cache for retrieved tablet packages"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(318, 34)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(165, 12)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "normally c:\aerobatics\workfiles\cache"
        '
        'Txt_HashCode
        '
        Me.Txt_HashCode.BackColor = System.Drawing.Color.Ivory
        Me.Txt_HashCode.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_HashCode.Location = New System.Drawing.Point(238, 68)
        Me.Txt_HashCode.MaxLength = 16
        Me.Txt_HashCode.Name = "Txt_HashCode"
        Me.Txt_HashCode.Size = New System.Drawing.Size(121, 21)
        Me.Txt_HashCode.TabIndex = 1
        Me.Txt_HashCode.Text = "0123456789abcd01"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(5, 64)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(224, 26)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Obtain this code from the remote tablet system" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "operator or the Chief" & _
    " Judge and enter it here:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(5, 33)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(503, 26)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "This 8 byte (16-chr hex) number is the file prefix identifier used in all commun" & _
    "ications with the remote tablet" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "system for this contest. Note that only characters" & _
    " 0-9 and a-f are accepted."
        '
        'Lab_NumHexChrs
        '
        Me.Lab_NumHexChrs.AutoSize = True
        Me.Lab_NumHexChrs.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_NumHexChrs.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Lab_NumHexChrs.Location = New System.Drawing.Point(362, 73)
        Me.Lab_NumHexChrs.Name = "Lab_NumHexChrs"
        Me.Lab_NumHexChrs.Size = New System.Drawing.Size(10, 12)
        Me.Lab_NumHexChrs.TabIndex = 2
        Me.Lab_NumHexChrs.Text = "0"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Lab_PackageCache)
        Me.Panel2.Controls.Add(Me.HdrStrip_2)
        Me.Panel2.Controls.Add(Me.Btn_BrowseTabStore)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Location = New System.Drawing.Point(8, 416)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(540, 83)
        Me.Panel2.TabIndex = 132
        '
        'Lab_PackageCache
        '
        Me.Lab_PackageCache.BackColor = System.Drawing.Color.Honeydew
        Me.Lab_PackageCache.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lab_PackageCache.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_PackageCache.Location = New System.Drawing.Point(8, 50)
        Me.Lab_PackageCache.Name = "Lab_PackageCache"
        Me.Lab_PackageCache.Size = New System.Drawing.Size(438, 19)
        Me.Lab_PackageCache.TabIndex = 578
        Me.Lab_PackageCache.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HdrStrip_2
        '
        Me.HdrStrip_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HdrStrip_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HdrStrip_2.ForeColor = System.Drawing.Color.White
        Me.HdrStrip_2.Location = New System.Drawing.Point(0, 0)
        Me.HdrStrip_2.Name = "HdrStrip_2"
        Me.HdrStrip_2.Size = New System.Drawing.Size(539, 23)
        Me.HdrStrip_2.TabIndex = 552
        Me.HdrStrip_2.Text = "   2. Set the local cache for retrieved tablet packages:"
        Me.HdrStrip_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.HdrStrip_3)
        Me.Panel3.Controls.Add(Me.Txt_HashCode)
        Me.Panel3.Controls.Add(Me.Label7)
        Me.Panel3.Controls.Add(Me.Label8)
        Me.Panel3.Controls.Add(Me.Lab_NumHexChrs)
        Me.Panel3.Location = New System.Drawing.Point(7, 507)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(541, 101)
        Me.Panel3.TabIndex = 132
        '
        'HdrStrip_3
        '
        Me.HdrStrip_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HdrStrip_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HdrStrip_3.ForeColor = System.Drawing.Color.White
        Me.HdrStrip_3.Location = New System.Drawing.Point(0, 0)
        Me.HdrStrip_3.Name = "HdrStrip_3"
        Me.HdrStrip_3.Size = New System.Drawing.Size(540, 23)
        Me.HdrStrip_3.TabIndex = 552
        Me.HdrStrip_3.Text = "   3. Set up the identification 'hash' code:"
        Me.HdrStrip_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel_Server
        '
        Me.Panel_Server.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel_Server.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Server.Controls.Add(Me.Panel4)
        Me.Panel_Server.Controls.Add(Me.Pbox_Red)
        Me.Panel_Server.Controls.Add(Me.Label1)
        Me.Panel_Server.Controls.Add(Me.Btn_PwReveal)
        Me.Panel_Server.Controls.Add(Me.Label13)
        Me.Panel_Server.Controls.Add(Me.Txt_FtpPort)
        Me.Panel_Server.Controls.Add(Me.Lab_FtpPort)
        Me.Panel_Server.Controls.Add(Me.Panel1)
        Me.Panel_Server.Controls.Add(Me.Chk_Active)
        Me.Panel_Server.Controls.Add(Me.Label11)
        Me.Panel_Server.Controls.Add(Me.Btn_RoundTripTest)
        Me.Panel_Server.Controls.Add(Me.Pbox_Green)
        Me.Panel_Server.Controls.Add(Me.Pbox_RedGreen)
        Me.Panel_Server.Controls.Add(Me.Txt_ServerDomain)
        Me.Panel_Server.Controls.Add(Me.Lab_WebSubFolder)
        Me.Panel_Server.Controls.Add(Me.Txt_ServerFolder)
        Me.Panel_Server.Controls.Add(Me.Label2)
        Me.Panel_Server.Controls.Add(Me.Label6)
        Me.Panel_Server.Controls.Add(Me.Lab_Test5)
        Me.Panel_Server.Controls.Add(Me.Lab_Test1)
        Me.Panel_Server.Controls.Add(Me.Txt_Password)
        Me.Panel_Server.Controls.Add(Me.Label21)
        Me.Panel_Server.Controls.Add(Me.Lab_Test4)
        Me.Panel_Server.Controls.Add(Me.ProgBar)
        Me.Panel_Server.Controls.Add(Me.Txt_UserName)
        Me.Panel_Server.Controls.Add(Me.Lab_UserName)
        Me.Panel_Server.Controls.Add(Me.Lab_Test6)
        Me.Panel_Server.Controls.Add(Me.Lab_Test2)
        Me.Panel_Server.Controls.Add(Me.Lab_Password)
        Me.Panel_Server.Controls.Add(Me.Label3)
        Me.Panel_Server.Controls.Add(Me.Lab_Test3)
        Me.Panel_Server.Location = New System.Drawing.Point(8, 91)
        Me.Panel_Server.Name = "Panel_Server"
        Me.Panel_Server.Size = New System.Drawing.Size(540, 263)
        Me.Panel_Server.TabIndex = 132
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.DarkRed
        Me.Panel4.Location = New System.Drawing.Point(371, 24)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(23, 1)
        Me.Panel4.TabIndex = 578
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(410, 34)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(86, 12)
        Me.Label1.TabIndex = 584
        Me.Label1.Text = "If required, specify -"
        '
        'Btn_PwReveal
        '
        Me.Btn_PwReveal.Location = New System.Drawing.Point(397, 147)
        Me.Btn_PwReveal.Name = "Btn_PwReveal"
        Me.Btn_PwReveal.Size = New System.Drawing.Size(34, 22)
        Me.Btn_PwReveal.TabIndex = 583
        Me.Btn_PwReveal.Text = "abc"
        Me.Btn_PwReveal.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Btn_PwReveal.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(401, 185)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(81, 13)
        Me.Label13.TabIndex = 579
        Me.Label13.Text = "Connect status:"
        '
        'Txt_FtpPort
        '
        Me.Txt_FtpPort.BackColor = System.Drawing.Color.Ivory
        Me.Txt_FtpPort.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_FtpPort.ForeColor = System.Drawing.Color.DarkBlue
        Me.Txt_FtpPort.Location = New System.Drawing.Point(424, 50)
        Me.Txt_FtpPort.MaxLength = 3
        Me.Txt_FtpPort.Name = "Txt_FtpPort"
        Me.Txt_FtpPort.Size = New System.Drawing.Size(30, 20)
        Me.Txt_FtpPort.TabIndex = 578
        Me.Txt_FtpPort.Text = "999"
        Me.Txt_FtpPort.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lab_FtpPort
        '
        Me.Lab_FtpPort.AutoSize = True
        Me.Lab_FtpPort.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_FtpPort.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_FtpPort.Location = New System.Drawing.Point(395, 53)
        Me.Lab_FtpPort.Name = "Lab_FtpPort"
        Me.Lab_FtpPort.Size = New System.Drawing.Size(29, 13)
        Me.Lab_FtpPort.TabIndex = 137
        Me.Lab_FtpPort.Text = "Port:"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BackgroundImage = CType(resources.GetObject("Panel1.BackgroundImage"), System.Drawing.Image)
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Panel1.Location = New System.Drawing.Point(25, 122)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(50, 50)
        Me.Panel1.TabIndex = 145
        '
        'Chk_Active
        '
        Me.Chk_Active.AutoSize = True
        Me.Chk_Active.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Chk_Active.Location = New System.Drawing.Point(460, 52)
        Me.Chk_Active.Name = "Chk_Active"
        Me.Chk_Active.Size = New System.Drawing.Size(56, 17)
        Me.Chk_Active.TabIndex = 578
        Me.Chk_Active.Text = "Active"
        Me.Chk_Active.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(13, 33)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(90, 13)
        Me.Label11.TabIndex = 578
        Me.Label11.Text = "Intermediate URI:"
        '
        'Btn_RoundTripTest
        '
        Me.Btn_RoundTripTest.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_RoundTripTest.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_RoundTripTest.ForeColor = System.Drawing.Color.DarkRed
        Me.Btn_RoundTripTest.Image = CType(resources.GetObject("Btn_RoundTripTest.Image"), System.Drawing.Image)
        Me.Btn_RoundTripTest.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_RoundTripTest.Location = New System.Drawing.Point(11, 207)
        Me.Btn_RoundTripTest.Name = "Btn_RoundTripTest"
        Me.Btn_RoundTripTest.Size = New System.Drawing.Size(131, 42)
        Me.Btn_RoundTripTest.TabIndex = 577
        Me.Btn_RoundTripTest.Text = "Round-Trip test of" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "file transfer system"
        Me.Btn_RoundTripTest.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Btn_RoundTripTest.UseVisualStyleBackColor = True
        '
        'HdrStrip_1
        '
        Me.HdrStrip_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HdrStrip_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HdrStrip_1.ForeColor = System.Drawing.Color.White
        Me.HdrStrip_1.Location = New System.Drawing.Point(8, 68)
        Me.HdrStrip_1.Name = "HdrStrip_1"
        Me.HdrStrip_1.Size = New System.Drawing.Size(540, 23)
        Me.HdrStrip_1.TabIndex = 552
        Me.HdrStrip_1.Text = "   1. Set the Remote URI and optional Sub-Folder, or the Target Network Folder"
        Me.HdrStrip_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel_NetFolder
        '
        Me.Panel_NetFolder.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel_NetFolder.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_NetFolder.Controls.Add(Me.Lab_TargetFolder)
        Me.Panel_NetFolder.Controls.Add(Me.Label12)
        Me.Panel_NetFolder.Controls.Add(Me.Label20)
        Me.Panel_NetFolder.Controls.Add(Me.Btn_BrowseNetworkFolder)
        Me.Panel_NetFolder.Location = New System.Drawing.Point(8, 353)
        Me.Panel_NetFolder.Name = "Panel_NetFolder"
        Me.Panel_NetFolder.Size = New System.Drawing.Size(540, 55)
        Me.Panel_NetFolder.TabIndex = 133
        '
        'Lab_TargetFolder
        '
        Me.Lab_TargetFolder.BackColor = System.Drawing.Color.Honeydew
        Me.Lab_TargetFolder.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lab_TargetFolder.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_TargetFolder.Location = New System.Drawing.Point(8, 27)
        Me.Lab_TargetFolder.Name = "Lab_TargetFolder"
        Me.Lab_TargetFolder.Size = New System.Drawing.Size(438, 19)
        Me.Lab_TargetFolder.TabIndex = 578
        Me.Lab_TargetFolder.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(10, 8)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(131, 13)
        Me.Label12.TabIndex = 578
        Me.Label12.Text = "Target Folder on Network:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label10.Location = New System.Drawing.Point(10, 4)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(196, 15)
        Me.Label10.TabIndex = 134
        Me.Label10.Text = "Select one of the following options:"
        '
        'Rad_Server
        '
        Me.Rad_Server.AutoSize = True
        Me.Rad_Server.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rad_Server.Location = New System.Drawing.Point(12, 22)
        Me.Rad_Server.Name = "Rad_Server"
        Me.Rad_Server.Size = New System.Drawing.Size(450, 19)
        Me.Rad_Server.TabIndex = 136
        Me.Rad_Server.TabStop = True
        Me.Rad_Server.Text = "Use the ""Intermediate URI ..."" login panel to set the online target for your outp" & _
    "ut"
        Me.Rad_Server.UseVisualStyleBackColor = True
        '
        'Rad_TargetFolder
        '
        Me.Rad_TargetFolder.AutoSize = True
        Me.Rad_TargetFolder.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rad_TargetFolder.Location = New System.Drawing.Point(12, 41)
        Me.Rad_TargetFolder.Name = "Rad_TargetFolder"
        Me.Rad_TargetFolder.Size = New System.Drawing.Size(510, 19)
        Me.Rad_TargetFolder.TabIndex = 135
        Me.Rad_TargetFolder.TabStop = True
        Me.Rad_TargetFolder.Text = "Use the ""Target folder on Network"" panel to copy your output to a local or networ" & _
    "ked folder"
        Me.Rad_TargetFolder.UseVisualStyleBackColor = True
        '
        'SaveList
        '
        Me.SaveList.AutoSize = False
        Me.SaveList.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.SaveList.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SaveList.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaveStay, Me.SaveClose})
        Me.SaveList.Name = "CtxMenuOutput"
        Me.SaveList.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.SaveList.Size = New System.Drawing.Size(120, 48)
        '
        'SaveStay
        '
        Me.SaveStay.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.SaveStay.Image = CType(resources.GetObject("SaveStay.Image"), System.Drawing.Image)
        Me.SaveStay.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SaveStay.Name = "SaveStay"
        Me.SaveStay.Size = New System.Drawing.Size(149, 22)
        Me.SaveStay.Text = "Save changes"
        Me.SaveStay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SaveClose
        '
        Me.SaveClose.Image = CType(resources.GetObject("SaveClose.Image"), System.Drawing.Image)
        Me.SaveClose.Name = "SaveClose"
        Me.SaveClose.Size = New System.Drawing.Size(149, 22)
        Me.SaveClose.Text = "Save and Close"
        Me.SaveClose.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Btn_Save
        '
        Me.Btn_Save.ForeColor = System.Drawing.Color.DarkRed
        Me.Btn_Save.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Btn_Save.Location = New System.Drawing.Point(7, 614)
        Me.Btn_Save.Name = "Btn_Save"
        Me.Btn_Save.Size = New System.Drawing.Size(112, 23)
        Me.Btn_Save.TabIndex = 576
        Me.Btn_Save.Text = "Save now required"
        Me.Btn_Save.UseVisualStyleBackColor = True
        '
        'Timer_ResetTestItems
        '
        '
        'Pbx_Help
        '
        Me.Pbx_Help.BackgroundImage = CType(resources.GetObject("Pbx_Help.BackgroundImage"), System.Drawing.Image)
        Me.Pbx_Help.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Pbx_Help.Location = New System.Drawing.Point(525, 614)
        Me.Pbx_Help.Name = "Pbx_Help"
        Me.Pbx_Help.Size = New System.Drawing.Size(23, 23)
        Me.Pbx_Help.TabIndex = 577
        Me.Pbx_Help.TabStop = False
        '
        'Frm_RemoteFilesServerSetup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(556, 644)
        Me.Controls.Add(Me.Pbx_Help)
        Me.Controls.Add(Me.Btn_Save)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.HdrStrip_1)
        Me.Controls.Add(Me.Rad_Server)
        Me.Controls.Add(Me.Rad_TargetFolder)
        Me.Controls.Add(Me.Panel_NetFolder)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel_Server)
        Me.Controls.Add(Me.Btn_RemoteOverview)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_RemoteFilesServerSetup"
        Me.Text = "    Set-up Intermediate URI or target Network Folder, local package cache and secu" & _
    "rity hash code"
        CType(Me.Pbox_Green, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pbox_RedGreen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pbox_Red, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel_Server.ResumeLayout(False)
        Me.Panel_Server.PerformLayout()
        Me.Panel_NetFolder.ResumeLayout(False)
        Me.Panel_NetFolder.PerformLayout()
        Me.SaveList.ResumeLayout(False)
        CType(Me.Pbx_Help, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Lab_WebSubFolder As System.Windows.Forms.Label
    Friend WithEvents Btn_BrowseNetworkFolder As System.Windows.Forms.Button
    Friend WithEvents Txt_ServerFolder As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Txt_Password As System.Windows.Forms.TextBox
    Friend WithEvents Txt_UserName As System.Windows.Forms.TextBox
    Friend WithEvents Txt_ServerDomain As System.Windows.Forms.TextBox
    Friend WithEvents Lab_Password As System.Windows.Forms.Label
    Friend WithEvents Lab_UserName As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Btn_BrowseTabStore As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Btn_RemoteOverview As System.Windows.Forms.Button
    Friend WithEvents Txt_HashCode As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Lab_NumHexChrs As System.Windows.Forms.Label
    Friend WithEvents Pbox_Green As System.Windows.Forms.PictureBox
    Friend WithEvents Pbox_RedGreen As System.Windows.Forms.PictureBox
    Friend WithEvents Pbox_Red As System.Windows.Forms.PictureBox
    Friend WithEvents Lab_Test1 As System.Windows.Forms.Label
    Friend WithEvents ProgBar As System.Windows.Forms.ProgressBar
    Friend WithEvents Lab_Test2 As System.Windows.Forms.Label
    Friend WithEvents Lab_Test3 As System.Windows.Forms.Label
    Friend WithEvents Lab_Test6 As System.Windows.Forms.Label
    Friend WithEvents Lab_Test4 As System.Windows.Forms.Label
    Friend WithEvents Lab_Test5 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents HdrStrip_2 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents HdrStrip_3 As System.Windows.Forms.Label
    Friend WithEvents Panel_Server As System.Windows.Forms.Panel
    Friend WithEvents Panel_NetFolder As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Rad_Server As System.Windows.Forms.RadioButton
    Friend WithEvents Rad_TargetFolder As System.Windows.Forms.RadioButton
    Friend WithEvents SaveList As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents SaveStay As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveClose As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Btn_Save As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Btn_RoundTripTest As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents HdrStrip_1 As System.Windows.Forms.Label
    Friend WithEvents Timer_ResetTestItems As System.Windows.Forms.Timer
    Friend WithEvents Pbx_Help As System.Windows.Forms.PictureBox
    Friend WithEvents Chk_Active As System.Windows.Forms.CheckBox
    Friend WithEvents Txt_FtpPort As System.Windows.Forms.TextBox
    Friend WithEvents Lab_FtpPort As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Btn_PwReveal As System.Windows.Forms.Button
    Friend WithEvents Lab_PackageCache As System.Windows.Forms.Label
    Friend WithEvents Lab_TargetFolder As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
End Class
