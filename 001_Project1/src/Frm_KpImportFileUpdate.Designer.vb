<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_KpImportFileUpdate
    Inherits System.Windows.Forms.Form

    'Désactivez la fonction Erase Form1 pour libérer toutes les ressources utilisées par le formulaire.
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

    'Requise par Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_KpImportFileUpdate))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.LstV_KPdatafile = New System.Windows.Forms.ListView()
        Me.KPtitles = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Lab_Progress = New System.Windows.Forms.Label()
        Me.Lab_FileDate = New System.Windows.Forms.Label()
        Me.Btn_ExitNoChange = New System.Windows.Forms.Button()
        Me.Btn_ImportFile = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'LstV_KPdatafile
        '
        Me.LstV_KPdatafile.BackColor = System.Drawing.Color.Ivory
        Me.LstV_KPdatafile.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.KPtitles})
        Me.LstV_KPdatafile.ForeColor = System.Drawing.Color.DarkBlue
        Me.LstV_KPdatafile.GridLines = True
        Me.LstV_KPdatafile.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.LstV_KPdatafile.HideSelection = False
        Me.LstV_KPdatafile.Location = New System.Drawing.Point(8, 156)
        Me.LstV_KPdatafile.MultiSelect = False
        Me.LstV_KPdatafile.Name = "LstV_KPdatafile"
        Me.LstV_KPdatafile.Size = New System.Drawing.Size(288, 349)
        Me.LstV_KPdatafile.TabIndex = 1
        Me.LstV_KPdatafile.UseCompatibleStateImageBehavior = False
        Me.LstV_KPdatafile.View = System.Windows.Forms.View.Details
        '
        'KPtitles
        '
        Me.KPtitles.Text = "Titles of K+P data sets"
        Me.KPtitles.Width = 265
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.SeaShell
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(8, 9)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(288, 120)
        Me.Panel1.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label3.Location = New System.Drawing.Point(7, 78)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(275, 32)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "To transfer this data file into your DRARATIA system, click the Transfer button at th" & _
    "e foot of the form."
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label2.Location = New System.Drawing.Point(7, 42)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(275, 34)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Check the year and K+P items list in this online file against those shown on the " & _
    "DRARATIA K+P form."
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label1.Location = New System.Drawing.Point(7, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(275, 32)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "The file with DRARATIA's K+P sequence data can be refreshed / updated using this form" & _
    "."
        '
        'Lab_Progress
        '
        Me.Lab_Progress.BackColor = System.Drawing.Color.Lime
        Me.Lab_Progress.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lab_Progress.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_Progress.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lab_Progress.Location = New System.Drawing.Point(58, 206)
        Me.Lab_Progress.Name = "Lab_Progress"
        Me.Lab_Progress.Size = New System.Drawing.Size(156, 18)
        Me.Lab_Progress.TabIndex = 0
        Me.Lab_Progress.Text = "Text set in code"
        Me.Lab_Progress.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lab_FileDate
        '
        Me.Lab_FileDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_FileDate.ForeColor = System.Drawing.Color.DimGray
        Me.Lab_FileDate.Location = New System.Drawing.Point(58, 135)
        Me.Lab_FileDate.Name = "Lab_FileDate"
        Me.Lab_FileDate.Size = New System.Drawing.Size(220, 18)
        Me.Lab_FileDate.TabIndex = 0
        Me.Lab_FileDate.Text = "Date of online file"
        Me.Lab_FileDate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Btn_ExitNoChange
        '
        Me.Btn_ExitNoChange.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_ExitNoChange.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Btn_ExitNoChange.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_ExitNoChange.Location = New System.Drawing.Point(210, 512)
        Me.Btn_ExitNoChange.Name = "Btn_ExitNoChange"
        Me.Btn_ExitNoChange.Size = New System.Drawing.Size(86, 23)
        Me.Btn_ExitNoChange.TabIndex = 0
        Me.Btn_ExitNoChange.Text = "Exit no change"
        Me.Btn_ExitNoChange.UseVisualStyleBackColor = True
        '
        'Btn_ImportFile
        '
        Me.Btn_ImportFile.Image = CType(resources.GetObject("Btn_ImportFile.Image"), System.Drawing.Image)
        Me.Btn_ImportFile.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_ImportFile.Location = New System.Drawing.Point(8, 512)
        Me.Btn_ImportFile.Name = "Btn_ImportFile"
        Me.Btn_ImportFile.Size = New System.Drawing.Size(187, 23)
        Me.Btn_ImportFile.TabIndex = 0
        Me.Btn_ImportFile.Text = "Transfer this library file into DRARATIA"
        Me.Btn_ImportFile.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Btn_ImportFile.UseVisualStyleBackColor = True
        '
        'Frm_KpImportFileUpdate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(304, 540)
        Me.Controls.Add(Me.Lab_FileDate)
        Me.Controls.Add(Me.Lab_Progress)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.LstV_KPdatafile)
        Me.Controls.Add(Me.Btn_ExitNoChange)
        Me.Controls.Add(Me.Btn_ImportFile)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_KpImportFileUpdate"
        Me.Text = "K+P datafile from DRARATIA Online"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Btn_ImportFile As Button
    Friend WithEvents Timer1 As Timer
    Friend WithEvents LstV_KPdatafile As ListView
    Friend WithEvents KPtitles As ColumnHeader
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Lab_Progress As Label
    Friend WithEvents Lab_FileDate As Label
    Friend WithEvents Btn_ExitNoChange As Button
    Friend WithEvents Label3 As Label
End Class
