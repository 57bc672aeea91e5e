<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_WebUploadManager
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_WebUploadManager))
        Me.Btn_FilesExplore = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Lab_AutoClose = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel_SendInfo = New System.Windows.Forms.Panel()
        Me.Lab_NoNewFiles = New System.Windows.Forms.Label()
        Me.Lab_Thread2Total = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Lab_Thread1Total = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Lab_AutoRun = New System.Windows.Forms.Label()
        Me.Lab_FileCount = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Lab_KbAvgPerSec = New System.Windows.Forms.Label()
        Me.Pbox_RedGreen = New System.Windows.Forms.PictureBox()
        Me.Lab_KbTotalSent = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Lab_FilesPending = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Pbox_Red = New System.Windows.Forms.PictureBox()
        Me.Lab_KbPending = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Btn_ProcessFiles = New System.Windows.Forms.Button()
        Me.Btn_AbortUpload = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Pbox_Green = New System.Windows.Forms.PictureBox()
        Me.Lst_TxLog = New System.Windows.Forms.ListBox()
        Me.ProgBar = New System.Windows.Forms.ProgressBar()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Lab_WebDestination = New System.Windows.Forms.Label()
        Me.Lab_WebStoreFolder = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Pbx_Help = New System.Windows.Forms.PictureBox()
        Me.SaveClose = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.Timer_AutoClose = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_UploadInfo = New System.Windows.Forms.Timer(Me.components)
        Me.Pan_TopItems = New System.Windows.Forms.Panel()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Timer_EstablishFormHandle = New System.Windows.Forms.Timer(Me.components)
        Me.Btn_Close = New System.Windows.Forms.Button()
        Me.Pan_BaseItems = New System.Windows.Forms.Panel()
        Me.Timer_ShutDown = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_Thread2wait = New System.Windows.Forms.Timer(Me.components)
        Me.Panel_SendInfo.SuspendLayout()
        CType(Me.Pbox_RedGreen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pbox_Red, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pbox_Green, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pbx_Help, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pan_TopItems.SuspendLayout()
        Me.Pan_BaseItems.SuspendLayout()
        Me.SuspendLayout()
        '
        'Btn_FilesExplore
        '
        Me.Btn_FilesExplore.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_FilesExplore.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_FilesExplore.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn_FilesExplore.Image = CType(resources.GetObject("Btn_FilesExplore.Image"), System.Drawing.Image)
        Me.Btn_FilesExplore.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Btn_FilesExplore.Location = New System.Drawing.Point(331, 105)
        Me.Btn_FilesExplore.Name = "Btn_FilesExplore"
        Me.Btn_FilesExplore.Size = New System.Drawing.Size(119, 23)
        Me.Btn_FilesExplore.TabIndex = 107
        Me.Btn_FilesExplore.Text = "Ftp File Explorer"
        Me.Btn_FilesExplore.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip.SetToolTip(Me.Btn_FilesExplore, "Explore local and target web files")
        Me.Btn_FilesExplore.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(9, 110)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(280, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Control which files are to be uploaded during next session:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label10.Location = New System.Drawing.Point(259, 10)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(50, 36)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "ftp" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "connection" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "status"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lab_AutoClose
        '
        Me.Lab_AutoClose.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Lab_AutoClose.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lab_AutoClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_AutoClose.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_AutoClose.Location = New System.Drawing.Point(263, 414)
        Me.Lab_AutoClose.Name = "Lab_AutoClose"
        Me.Lab_AutoClose.Size = New System.Drawing.Size(195, 33)
        Me.Lab_AutoClose.TabIndex = 216
        Me.Lab_AutoClose.Text = "This Auto-Upload session is complete and the form will now be closed"
        Me.Lab_AutoClose.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label2.Location = New System.Drawing.Point(8, 57)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(134, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Average speed of uploads:"
        '
        'Panel_SendInfo
        '
        Me.Panel_SendInfo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel_SendInfo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_SendInfo.Controls.Add(Me.Lab_NoNewFiles)
        Me.Panel_SendInfo.Controls.Add(Me.Lab_AutoClose)
        Me.Panel_SendInfo.Controls.Add(Me.Lab_Thread2Total)
        Me.Panel_SendInfo.Controls.Add(Me.Label2)
        Me.Panel_SendInfo.Controls.Add(Me.Label9)
        Me.Panel_SendInfo.Controls.Add(Me.Lab_Thread1Total)
        Me.Panel_SendInfo.Controls.Add(Me.Label6)
        Me.Panel_SendInfo.Controls.Add(Me.Lab_AutoRun)
        Me.Panel_SendInfo.Controls.Add(Me.Lab_FileCount)
        Me.Panel_SendInfo.Controls.Add(Me.Label8)
        Me.Panel_SendInfo.Controls.Add(Me.Lab_KbAvgPerSec)
        Me.Panel_SendInfo.Controls.Add(Me.Pbox_RedGreen)
        Me.Panel_SendInfo.Controls.Add(Me.Lab_KbTotalSent)
        Me.Panel_SendInfo.Controls.Add(Me.Label14)
        Me.Panel_SendInfo.Controls.Add(Me.Lab_FilesPending)
        Me.Panel_SendInfo.Controls.Add(Me.Label13)
        Me.Panel_SendInfo.Controls.Add(Me.Pbox_Red)
        Me.Panel_SendInfo.Controls.Add(Me.Label10)
        Me.Panel_SendInfo.Controls.Add(Me.Lab_KbPending)
        Me.Panel_SendInfo.Controls.Add(Me.Label4)
        Me.Panel_SendInfo.Controls.Add(Me.Btn_ProcessFiles)
        Me.Panel_SendInfo.Controls.Add(Me.Btn_AbortUpload)
        Me.Panel_SendInfo.Controls.Add(Me.Label7)
        Me.Panel_SendInfo.Controls.Add(Me.Pbox_Green)
        Me.Panel_SendInfo.Controls.Add(Me.Lst_TxLog)
        Me.Panel_SendInfo.Controls.Add(Me.ProgBar)
        Me.Panel_SendInfo.Location = New System.Drawing.Point(7, 150)
        Me.Panel_SendInfo.Name = "Panel_SendInfo"
        Me.Panel_SendInfo.Size = New System.Drawing.Size(470, 453)
        Me.Panel_SendInfo.TabIndex = 579
        '
        'Lab_NoNewFiles
        '
        Me.Lab_NoNewFiles.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Lab_NoNewFiles.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lab_NoNewFiles.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_NoNewFiles.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_NoNewFiles.Location = New System.Drawing.Point(150, 155)
        Me.Lab_NoNewFiles.Name = "Lab_NoNewFiles"
        Me.Lab_NoNewFiles.Size = New System.Drawing.Size(124, 35)
        Me.Lab_NoNewFiles.TabIndex = 588
        Me.Lab_NoNewFiles.Text = "There are no new" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "files to upload"
        Me.Lab_NoNewFiles.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Lab_Thread2Total
        '
        Me.Lab_Thread2Total.AutoSize = True
        Me.Lab_Thread2Total.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_Thread2Total.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_Thread2Total.Location = New System.Drawing.Point(268, 89)
        Me.Lab_Thread2Total.Name = "Lab_Thread2Total"
        Me.Lab_Thread2Total.Size = New System.Drawing.Size(20, 12)
        Me.Lab_Thread2Total.TabIndex = 217
        Me.Lab_Thread2Total.Text = "123"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label9.Location = New System.Drawing.Point(172, 89)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(98, 12)
        Me.Label9.TabIndex = 217
        Me.Label9.Text = "and via ftp channel  2 ="
        '
        'Lab_Thread1Total
        '
        Me.Lab_Thread1Total.AutoSize = True
        Me.Lab_Thread1Total.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_Thread1Total.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_Thread1Total.Location = New System.Drawing.Point(150, 89)
        Me.Lab_Thread1Total.Name = "Lab_Thread1Total"
        Me.Lab_Thread1Total.Size = New System.Drawing.Size(20, 12)
        Me.Lab_Thread1Total.TabIndex = 217
        Me.Lab_Thread1Total.Text = "123"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(204, 42)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(17, 12)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "KB"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lab_AutoRun
        '
        Me.Lab_AutoRun.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Lab_AutoRun.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lab_AutoRun.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_AutoRun.ForeColor = System.Drawing.Color.MediumBlue
        Me.Lab_AutoRun.Location = New System.Drawing.Point(296, 103)
        Me.Lab_AutoRun.Name = "Lab_AutoRun"
        Me.Lab_AutoRun.Size = New System.Drawing.Size(162, 21)
        Me.Lab_AutoRun.TabIndex = 107
        Me.Lab_AutoRun.Text = "Auto-Upload session in progress"
        Me.Lab_AutoRun.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lab_FileCount
        '
        Me.Lab_FileCount.AutoSize = True
        Me.Lab_FileCount.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_FileCount.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_FileCount.Location = New System.Drawing.Point(9, 9)
        Me.Lab_FileCount.Name = "Lab_FileCount"
        Me.Lab_FileCount.Size = New System.Drawing.Size(123, 13)
        Me.Lab_FileCount.TabIndex = 2
        Me.Lab_FileCount.Text = "Number of files selected:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label8.Location = New System.Drawing.Point(10, 89)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(142, 12)
        Me.Label8.TabIndex = 217
        Me.Label8.Text = "Files uploaded via frp channel  1 ="
        '
        'Lab_KbAvgPerSec
        '
        Me.Lab_KbAvgPerSec.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_KbAvgPerSec.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_KbAvgPerSec.Location = New System.Drawing.Point(142, 57)
        Me.Lab_KbAvgPerSec.Name = "Lab_KbAvgPerSec"
        Me.Lab_KbAvgPerSec.Size = New System.Drawing.Size(64, 13)
        Me.Lab_KbAvgPerSec.TabIndex = 2
        Me.Lab_KbAvgPerSec.Text = "99.9"
        Me.Lab_KbAvgPerSec.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Pbox_RedGreen
        '
        Me.Pbox_RedGreen.BackgroundImage = CType(resources.GetObject("Pbox_RedGreen.BackgroundImage"), System.Drawing.Image)
        Me.Pbox_RedGreen.ErrorImage = Nothing
        Me.Pbox_RedGreen.InitialImage = Nothing
        Me.Pbox_RedGreen.Location = New System.Drawing.Point(230, 3)
        Me.Pbox_RedGreen.Name = "Pbox_RedGreen"
        Me.Pbox_RedGreen.Size = New System.Drawing.Size(23, 23)
        Me.Pbox_RedGreen.TabIndex = 101
        Me.Pbox_RedGreen.TabStop = False
        '
        'Lab_KbTotalSent
        '
        Me.Lab_KbTotalSent.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_KbTotalSent.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_KbTotalSent.Location = New System.Drawing.Point(142, 41)
        Me.Lab_KbTotalSent.Name = "Lab_KbTotalSent"
        Me.Lab_KbTotalSent.Size = New System.Drawing.Size(64, 13)
        Me.Lab_KbTotalSent.TabIndex = 2
        Me.Lab_KbTotalSent.Text = "12,345.6"
        Me.Lab_KbTotalSent.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label14.Location = New System.Drawing.Point(8, 41)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(111, 13)
        Me.Label14.TabIndex = 2
        Me.Label14.Text = "Total size of files sent:"
        '
        'Lab_FilesPending
        '
        Me.Lab_FilesPending.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_FilesPending.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_FilesPending.Location = New System.Drawing.Point(149, 9)
        Me.Lab_FilesPending.Name = "Lab_FilesPending"
        Me.Lab_FilesPending.Size = New System.Drawing.Size(48, 13)
        Me.Lab_FilesPending.TabIndex = 2
        Me.Lab_FilesPending.Text = "9,876"
        Me.Lab_FilesPending.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label13.Location = New System.Drawing.Point(8, 25)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(129, 13)
        Me.Label13.TabIndex = 2
        Me.Label13.Text = "Total size of files pending:"
        '
        'Pbox_Red
        '
        Me.Pbox_Red.BackgroundImage = CType(resources.GetObject("Pbox_Red.BackgroundImage"), System.Drawing.Image)
        Me.Pbox_Red.ErrorImage = Nothing
        Me.Pbox_Red.InitialImage = Nothing
        Me.Pbox_Red.Location = New System.Drawing.Point(205, 3)
        Me.Pbox_Red.Name = "Pbox_Red"
        Me.Pbox_Red.Size = New System.Drawing.Size(23, 23)
        Me.Pbox_Red.TabIndex = 101
        Me.Pbox_Red.TabStop = False
        '
        'Lab_KbPending
        '
        Me.Lab_KbPending.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_KbPending.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_KbPending.Location = New System.Drawing.Point(142, 25)
        Me.Lab_KbPending.Name = "Lab_KbPending"
        Me.Lab_KbPending.Size = New System.Drawing.Size(64, 13)
        Me.Lab_KbPending.TabIndex = 2
        Me.Lab_KbPending.Text = "12,345.6"
        Me.Lab_KbPending.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(204, 26)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(17, 12)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "KB"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Btn_ProcessFiles
        '
        Me.Btn_ProcessFiles.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_ProcessFiles.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_ProcessFiles.ForeColor = System.Drawing.Color.DarkBlue
        Me.Btn_ProcessFiles.Image = CType(resources.GetObject("Btn_ProcessFiles.Image"), System.Drawing.Image)
        Me.Btn_ProcessFiles.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Btn_ProcessFiles.Location = New System.Drawing.Point(331, 8)
        Me.Btn_ProcessFiles.Name = "Btn_ProcessFiles"
        Me.Btn_ProcessFiles.Size = New System.Drawing.Size(120, 52)
        Me.Btn_ProcessFiles.TabIndex = 105
        Me.Btn_ProcessFiles.Text = "Upload your web" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "results files to the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "target internet folder"
        Me.Btn_ProcessFiles.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip.SetToolTip(Me.Btn_ProcessFiles, "Upload all selected files to" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "your target website folder")
        Me.Btn_ProcessFiles.UseVisualStyleBackColor = True
        '
        'Btn_AbortUpload
        '
        Me.Btn_AbortUpload.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_AbortUpload.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_AbortUpload.ForeColor = System.Drawing.Color.DarkRed
        Me.Btn_AbortUpload.Image = CType(resources.GetObject("Btn_AbortUpload.Image"), System.Drawing.Image)
        Me.Btn_AbortUpload.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_AbortUpload.Location = New System.Drawing.Point(331, 68)
        Me.Btn_AbortUpload.Name = "Btn_AbortUpload"
        Me.Btn_AbortUpload.Size = New System.Drawing.Size(119, 23)
        Me.Btn_AbortUpload.TabIndex = 4
        Me.Btn_AbortUpload.Text = "Abort the upload   "
        Me.Btn_AbortUpload.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip.SetToolTip(Me.Btn_AbortUpload, "Stope the current upload session")
        Me.Btn_AbortUpload.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(204, 58)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(25, 12)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "KB/s"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pbox_Green
        '
        Me.Pbox_Green.BackgroundImage = CType(resources.GetObject("Pbox_Green.BackgroundImage"), System.Drawing.Image)
        Me.Pbox_Green.ErrorImage = Nothing
        Me.Pbox_Green.InitialImage = Nothing
        Me.Pbox_Green.Location = New System.Drawing.Point(272, 51)
        Me.Pbox_Green.Name = "Pbox_Green"
        Me.Pbox_Green.Size = New System.Drawing.Size(23, 23)
        Me.Pbox_Green.TabIndex = 101
        Me.Pbox_Green.TabStop = False
        '
        'Lst_TxLog
        '
        Me.Lst_TxLog.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.Lst_TxLog.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lst_TxLog.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lst_TxLog.FormattingEnabled = True
        Me.Lst_TxLog.Location = New System.Drawing.Point(11, 112)
        Me.Lst_TxLog.Name = "Lst_TxLog"
        Me.Lst_TxLog.SelectionMode = System.Windows.Forms.SelectionMode.None
        Me.Lst_TxLog.Size = New System.Drawing.Size(447, 329)
        Me.Lst_TxLog.TabIndex = 3
        '
        'ProgBar
        '
        Me.ProgBar.Location = New System.Drawing.Point(11, 75)
        Me.ProgBar.Name = "ProgBar"
        Me.ProgBar.Size = New System.Drawing.Size(216, 10)
        Me.ProgBar.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(9, 71)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(87, 13)
        Me.Label5.TabIndex = 587
        Me.Label5.Text = "Web destination:"
        '
        'Lab_WebDestination
        '
        Me.Lab_WebDestination.BackColor = System.Drawing.Color.Transparent
        Me.Lab_WebDestination.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_WebDestination.Location = New System.Drawing.Point(19, 86)
        Me.Lab_WebDestination.Name = "Lab_WebDestination"
        Me.Lab_WebDestination.Size = New System.Drawing.Size(445, 16)
        Me.Lab_WebDestination.TabIndex = 587
        Me.Lab_WebDestination.Text = "Some remote folder set by the code"
        Me.Lab_WebDestination.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lab_WebStoreFolder
        '
        Me.Lab_WebStoreFolder.BackColor = System.Drawing.Color.Transparent
        Me.Lab_WebStoreFolder.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_WebStoreFolder.Location = New System.Drawing.Point(19, 49)
        Me.Lab_WebStoreFolder.Name = "Lab_WebStoreFolder"
        Me.Lab_WebStoreFolder.Size = New System.Drawing.Size(445, 16)
        Me.Lab_WebStoreFolder.TabIndex = 587
        Me.Lab_WebStoreFolder.Text = "Some local folder set by the code"
        Me.Lab_WebStoreFolder.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(9, 34)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(86, 13)
        Me.Label3.TabIndex = 587
        Me.Label3.Text = "My results folder:"
        '
        'Pbx_Help
        '
        Me.Pbx_Help.BackgroundImage = CType(resources.GetObject("Pbx_Help.BackgroundImage"), System.Drawing.Image)
        Me.Pbx_Help.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Pbx_Help.Location = New System.Drawing.Point(448, 4)
        Me.Pbx_Help.Name = "Pbx_Help"
        Me.Pbx_Help.Size = New System.Drawing.Size(23, 23)
        Me.Pbx_Help.TabIndex = 580
        Me.Pbx_Help.TabStop = False
        Me.ToolTip.SetToolTip(Me.Pbx_Help, "Help for this form")
        '
        'SaveClose
        '
        Me.SaveClose.Image = CType(resources.GetObject("SaveClose.Image"), System.Drawing.Image)
        Me.SaveClose.Name = "SaveClose"
        Me.SaveClose.Size = New System.Drawing.Size(143, 22)
        Me.SaveClose.Text = "Save and Close"
        Me.SaveClose.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Timer_AutoClose
        '
        '
        'Timer_UploadInfo
        '
        '
        'Pan_TopItems
        '
        Me.Pan_TopItems.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Pan_TopItems.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pan_TopItems.Controls.Add(Me.Lab_WebDestination)
        Me.Pan_TopItems.Controls.Add(Me.Lab_WebStoreFolder)
        Me.Pan_TopItems.Controls.Add(Me.Label5)
        Me.Pan_TopItems.Controls.Add(Me.Label20)
        Me.Pan_TopItems.Controls.Add(Me.Label3)
        Me.Pan_TopItems.Controls.Add(Me.Label1)
        Me.Pan_TopItems.Controls.Add(Me.Btn_FilesExplore)
        Me.Pan_TopItems.Location = New System.Drawing.Point(7, 8)
        Me.Pan_TopItems.Name = "Pan_TopItems"
        Me.Pan_TopItems.Size = New System.Drawing.Size(470, 136)
        Me.Pan_TopItems.TabIndex = 579
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.White
        Me.Label20.Location = New System.Drawing.Point(0, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(469, 23)
        Me.Label20.TabIndex = 214
        Me.Label20.Text = "   Publish files from your computer to your website:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Timer_EstablishFormHandle
        '
        '
        'Btn_Close
        '
        Me.Btn_Close.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_Close.Image = CType(resources.GetObject("Btn_Close.Image"), System.Drawing.Image)
        Me.Btn_Close.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_Close.Location = New System.Drawing.Point(1, 4)
        Me.Btn_Close.Name = "Btn_Close"
        Me.Btn_Close.Size = New System.Drawing.Size(122, 23)
        Me.Btn_Close.TabIndex = 581
        Me.Btn_Close.Text = "Close the Form"
        Me.Btn_Close.UseVisualStyleBackColor = True
        '
        'Pan_BaseItems
        '
        Me.Pan_BaseItems.Controls.Add(Me.Btn_Close)
        Me.Pan_BaseItems.Controls.Add(Me.Pbx_Help)
        Me.Pan_BaseItems.Location = New System.Drawing.Point(5, 606)
        Me.Pan_BaseItems.Name = "Pan_BaseItems"
        Me.Pan_BaseItems.Size = New System.Drawing.Size(472, 27)
        Me.Pan_BaseItems.TabIndex = 582
        '
        'Timer_ShutDown
        '
        '
        'Timer_Thread2wait
        '
        '
        'Frm_WebUploadManager
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(484, 644)
        Me.ControlBox = False
        Me.Controls.Add(Me.Pan_BaseItems)
        Me.Controls.Add(Me.Pan_TopItems)
        Me.Controls.Add(Me.Panel_SendInfo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "Frm_WebUploadManager"
        Me.Text = "     DRARATIA dual-channel Web Results - ftp Files Upload Manager"
        Me.Panel_SendInfo.ResumeLayout(False)
        Me.Panel_SendInfo.PerformLayout()
        CType(Me.Pbox_RedGreen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pbox_Red, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pbox_Green, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pbx_Help, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pan_TopItems.ResumeLayout(False)
        Me.Pan_TopItems.PerformLayout()
        Me.Pan_BaseItems.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Btn_FilesExplore As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Lab_AutoClose As System.Windows.Forms.Label
    Friend WithEvents Panel_SendInfo As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Lab_AutoRun As System.Windows.Forms.Label
    Friend WithEvents Lab_FileCount As System.Windows.Forms.Label
    Friend WithEvents Lab_KbAvgPerSec As System.Windows.Forms.Label
    Friend WithEvents Pbox_RedGreen As System.Windows.Forms.PictureBox
    Friend WithEvents Lab_KbTotalSent As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Lab_FilesPending As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Pbox_Red As System.Windows.Forms.PictureBox
    Friend WithEvents Lab_KbPending As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Btn_ProcessFiles As System.Windows.Forms.Button
    Friend WithEvents Btn_AbortUpload As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Pbox_Green As System.Windows.Forms.PictureBox
    Friend WithEvents Lst_TxLog As System.Windows.Forms.ListBox
    Friend WithEvents ProgBar As System.Windows.Forms.ProgressBar
    Friend WithEvents Pbx_Help As System.Windows.Forms.PictureBox
    Friend WithEvents SaveClose As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents Timer_AutoClose As System.Windows.Forms.Timer
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Lab_WebDestination As System.Windows.Forms.Label
    Friend WithEvents Lab_WebStoreFolder As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Timer_UploadInfo As System.Windows.Forms.Timer
    Friend WithEvents Pan_TopItems As System.Windows.Forms.Panel
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Timer_EstablishFormHandle As System.Windows.Forms.Timer
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Lab_Thread2Total As System.Windows.Forms.Label
    Friend WithEvents Lab_Thread1Total As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Btn_Close As System.Windows.Forms.Button
    Friend WithEvents Pan_BaseItems As System.Windows.Forms.Panel
    Friend WithEvents Timer_ShutDown As System.Windows.Forms.Timer
    Friend WithEvents Timer_Thread2wait As System.Windows.Forms.Timer
    Friend WithEvents Lab_NoNewFiles As System.Windows.Forms.Label
End Class
