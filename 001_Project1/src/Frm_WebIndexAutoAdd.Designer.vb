<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_WebIndexAutoAdd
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_WebIndexAutoAdd))
        Me.Lstv_RsltReps = New System.Windows.Forms.ListView
        Me.ReportNos = New System.Windows.Forms.ColumnHeader
        Me.ReportTitles = New System.Windows.Forms.ColumnHeader
        Me.Filename = New System.Windows.Forms.ColumnHeader
        Me.Btn_AddReports = New System.Windows.Forms.Button
        Me.Lab_Msg = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Lab_Normal = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Lab_WSF1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Lab_WebStoreFolder = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Btn_CheckAll = New System.Windows.Forms.Button
        Me.Btn_ClearAll = New System.Windows.Forms.Button
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Lstv_RsltReps
        '
        Me.Lstv_RsltReps.BackColor = System.Drawing.Color.Ivory
        Me.Lstv_RsltReps.CheckBoxes = True
        Me.Lstv_RsltReps.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ReportNos, Me.ReportTitles, Me.Filename})
        Me.Lstv_RsltReps.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lstv_RsltReps.FullRowSelect = True
        Me.Lstv_RsltReps.GridLines = True
        Me.Lstv_RsltReps.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.Lstv_RsltReps.HideSelection = False
        Me.Lstv_RsltReps.LabelWrap = False
        Me.Lstv_RsltReps.Location = New System.Drawing.Point(9, 160)
        Me.Lstv_RsltReps.MultiSelect = False
        Me.Lstv_RsltReps.Name = "Lstv_RsltReps"
        Me.Lstv_RsltReps.Size = New System.Drawing.Size(623, 283)
        Me.Lstv_RsltReps.TabIndex = 218
        Me.Lstv_RsltReps.UseCompatibleStateImageBehavior = False
        Me.Lstv_RsltReps.View = System.Windows.Forms.View.Details
        '
        'ReportNos
        '
        Me.ReportNos.Text = "Rpt No"
        Me.ReportNos.Width = 50
        '
        'ReportTitles
        '
        Me.ReportTitles.Text = "Report titles"
        Me.ReportTitles.Width = 280
        '
        'Filename
        '
        Me.Filename.Text = "Sequences reviewed by each Report"
        Me.Filename.Width = 270
        '
        'Btn_AddReports
        '
        Me.Btn_AddReports.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_AddReports.Image = CType(resources.GetObject("Btn_AddReports.Image"), System.Drawing.Image)
        Me.Btn_AddReports.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_AddReports.Location = New System.Drawing.Point(9, 451)
        Me.Btn_AddReports.Name = "Btn_AddReports"
        Me.Btn_AddReports.Size = New System.Drawing.Size(278, 25)
        Me.Btn_AddReports.TabIndex = 219
        Me.Btn_AddReports.Text = "Add the checked Reports into your Web Index Page"
        Me.Btn_AddReports.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Btn_AddReports, "Click here to add the checked" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "report item" & _
                "s to your Web Index Page")
        Me.Btn_AddReports.UseVisualStyleBackColor = True
        '
        'Lab_Msg
        '
        Me.Lab_Msg.AutoSize = True
        Me.Lab_Msg.BackColor = System.Drawing.Color.SeaShell
        Me.Lab_Msg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_Msg.ForeColor = System.Drawing.Color.DimGray
        Me.Lab_Msg.Location = New System.Drawing.Point(10, 41)
        Me.Lab_Msg.Name = "Lab_Msg"
        Me.Lab_Msg.Size = New System.Drawing.Size(427, 13)
        Me.Lab_Msg.TabIndex = 222
        Me.Lab_Msg.Text = "●  Reports that you have already included in your Web Index page are shown in gre" & _
            "y text"
        '
        'Timer1
        '
        '
        'Lab_Normal
        '
        Me.Lab_Normal.AutoSize = True
        Me.Lab_Normal.BackColor = System.Drawing.Color.SeaShell
        Me.Lab_Normal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_Normal.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_Normal.Location = New System.Drawing.Point(7, 4)
        Me.Lab_Normal.Name = "Lab_Normal"
        Me.Lab_Normal.Size = New System.Drawing.Size(408, 15)
        Me.Lab_Normal.TabIndex = 222
        Me.Lab_Normal.Text = "Here are all the Results Reports that are stored for this contest"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.SeaShell
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label3.Location = New System.Drawing.Point(10, 58)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(581, 13)
        Me.Label3.TabIndex = 222
        Me.Label3.Text = "●  To ADD a Report to your Web Index Page:  Tick the check-box and click the ""Ad" & _
            "d ..."" button at the bottom of the form"
        '
        'Lab_WSF1
        '
        Me.Lab_WSF1.AutoSize = True
        Me.Lab_WSF1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_WSF1.Location = New System.Drawing.Point(16, 137)
        Me.Lab_WSF1.Name = "Lab_WSF1"
        Me.Lab_WSF1.Size = New System.Drawing.Size(183, 13)
        Me.Lab_WSF1.TabIndex = 545
        Me.Lab_WSF1.Text = "Your designated Web Store Folder is:"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.SeaShell
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label2.Location = New System.Drawing.Point(7, 76)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(604, 28)
        Me.Label2.TabIndex = 222
        Me.Label2.Text = resources.GetString("Label2.Text")
        '
        'Lab_WebStoreFolder
        '
        Me.Lab_WebStoreFolder.BackColor = System.Drawing.Color.MediumSlateBlue
        Me.Lab_WebStoreFolder.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lab_WebStoreFolder.ForeColor = System.Drawing.Color.White
        Me.Lab_WebStoreFolder.Location = New System.Drawing.Point(198, 133)
        Me.Lab_WebStoreFolder.Name = "Lab_WebStoreFolder"
        Me.Lab_WebStoreFolder.Size = New System.Drawing.Size(424, 20)
        Me.Lab_WebStoreFolder.TabIndex = 581
        Me.Lab_WebStoreFolder.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.SeaShell
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label1.Location = New System.Drawing.Point(10, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(366, 13)
        Me.Label1.TabIndex = 222
        Me.Label1.Text = "●  Reports not yet included in your Web Index page are shown in bright blue"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.SeaShell
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Lab_Normal)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Lab_Msg)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Location = New System.Drawing.Point(9, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(623, 112)
        Me.Panel1.TabIndex = 582
        '
        'Btn_CheckAll
        '
        Me.Btn_CheckAll.ForeColor = System.Drawing.Color.MediumBlue
        Me.Btn_CheckAll.Location = New System.Drawing.Point(416, 451)
        Me.Btn_CheckAll.Name = "Btn_CheckAll"
        Me.Btn_CheckAll.Size = New System.Drawing.Size(105, 25)
        Me.Btn_CheckAll.TabIndex = 583
        Me.Btn_CheckAll.Text = "Check all reports"
        Me.Btn_CheckAll.UseVisualStyleBackColor = True
        '
        'Btn_ClearAll
        '
        Me.Btn_ClearAll.ForeColor = System.Drawing.Color.DarkRed
        Me.Btn_ClearAll.Location = New System.Drawing.Point(527, 451)
        Me.Btn_ClearAll.Name = "Btn_ClearAll"
        Me.Btn_ClearAll.Size = New System.Drawing.Size(105, 25)
        Me.Btn_ClearAll.TabIndex = 583
        Me.Btn_ClearAll.Text = "Clear all reports"
        Me.Btn_ClearAll.UseVisualStyleBackColor = True
        '
        'Frm_WebIndexAutoAdd
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(640, 483)
        Me.Controls.Add(Me.Btn_ClearAll)
        Me.Controls.Add(Me.Btn_CheckAll)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Lab_WebStoreFolder)
        Me.Controls.Add(Me.Lab_WSF1)
        Me.Controls.Add(Me.Lstv_RsltReps)
        Me.Controls.Add(Me.Btn_AddReports)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_WebIndexAutoAdd"
        Me.Text = "     Web Index Page - Import pre-stored Results Reports"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Lstv_RsltReps As System.Windows.Forms.ListView
    Friend WithEvents ReportNos As System.Windows.Forms.ColumnHeader
    Friend WithEvents Filename As System.Windows.Forms.ColumnHeader
    Friend WithEvents ReportTitles As System.Windows.Forms.ColumnHeader
    Friend WithEvents Btn_AddReports As System.Windows.Forms.Button
    Friend WithEvents Lab_Msg As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Lab_Normal As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Lab_WSF1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Lab_WebStoreFolder As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Btn_CheckAll As System.Windows.Forms.Button
    Friend WithEvents Btn_ClearAll As System.Windows.Forms.Button
End Class
