<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_FO_SeveralSeqPrint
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_FO_SeveralSeqPrint))
        Me.Btn_ClearAll = New System.Windows.Forms.Button()
        Me.Lstv_Seq = New System.Windows.Forms.ListView()
        Me.SeqNo = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Level = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Sequences = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.SeqOrder = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Lab_StuffToPrint = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.HdrStrip_8 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.OutputList = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.OutputPreview = New System.Windows.Forms.ToolStripMenuItem()
        Me.OutputPrint = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Btn_Output = New System.Windows.Forms.Button()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel1.SuspendLayout()
        Me.OutputList.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Btn_ClearAll
        '
        Me.Btn_ClearAll.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_ClearAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_ClearAll.ForeColor = System.Drawing.Color.DarkRed
        Me.Btn_ClearAll.Location = New System.Drawing.Point(325, 321)
        Me.Btn_ClearAll.Name = "Btn_ClearAll"
        Me.Btn_ClearAll.Size = New System.Drawing.Size(52, 21)
        Me.Btn_ClearAll.TabIndex = 114
        Me.Btn_ClearAll.Text = "Clear all"
        Me.ToolTip1.SetToolTip(Me.Btn_ClearAll, "Clear all selections")
        Me.Btn_ClearAll.UseVisualStyleBackColor = True
        '
        'Lstv_Seq
        '
        Me.Lstv_Seq.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.Lstv_Seq.BackColor = System.Drawing.Color.Ivory
        Me.Lstv_Seq.CheckBoxes = True
        Me.Lstv_Seq.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.SeqNo, Me.Level, Me.Sequences, Me.SeqOrder})
        Me.Lstv_Seq.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lstv_Seq.GridLines = True
        Me.Lstv_Seq.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.Lstv_Seq.HideSelection = False
        Me.Lstv_Seq.LabelWrap = False
        Me.Lstv_Seq.Location = New System.Drawing.Point(7, 27)
        Me.Lstv_Seq.MultiSelect = False
        Me.Lstv_Seq.Name = "Lstv_Seq"
        Me.Lstv_Seq.Size = New System.Drawing.Size(370, 289)
        Me.Lstv_Seq.TabIndex = 116
        Me.Lstv_Seq.UseCompatibleStateImageBehavior = False
        Me.Lstv_Seq.View = System.Windows.Forms.View.Details
        '
        'SeqNo
        '
        Me.SeqNo.Text = "Seq №"
        Me.SeqNo.Width = 45
        '
        'Level
        '
        Me.Level.Text = "Level"
        Me.Level.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Level.Width = 41
        '
        'Sequences
        '
        Me.Sequences.Text = "Active sequences with F/O's in this contest"
        Me.Sequences.Width = 238
        '
        'SeqOrder
        '
        Me.SeqOrder.Text = "#"
        Me.SeqOrder.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.SeqOrder.Width = 25
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(7, 325)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(239, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Re-click the check-boxes to revise the print order"
        '
        'Lab_StuffToPrint
        '
        Me.Lab_StuffToPrint.AutoSize = True
        Me.Lab_StuffToPrint.Location = New System.Drawing.Point(108, 436)
        Me.Lab_StuffToPrint.Name = "Lab_StuffToPrint"
        Me.Lab_StuffToPrint.Size = New System.Drawing.Size(181, 13)
        Me.Lab_StuffToPrint.TabIndex = 116
        Me.Lab_StuffToPrint.Text = "No Flying Orders are selected to print"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.SeaShell
        Me.Label1.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label1.Location = New System.Drawing.Point(8, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(369, 26)
        Me.Label1.TabIndex = 116
        Me.Label1.Text = "Create and output a Print document that combines several Single Sequence Flying O" &
    "rders, in any preferred order - as shown in the # column"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.SeaShell
        Me.Label4.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label4.Location = New System.Drawing.Point(8, 35)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(359, 13)
        Me.Label4.TabIndex = 116
        Me.Label4.Text = "Active sequences with Flying Orders are shown sorted by their Level / TLA"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.HdrStrip_8)
        Me.Panel1.Controls.Add(Me.Lstv_Seq)
        Me.Panel1.Controls.Add(Me.Btn_ClearAll)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Location = New System.Drawing.Point(8, 75)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(384, 350)
        Me.Panel1.TabIndex = 118
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.Location = New System.Drawing.Point(344, 12)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1, 7)
        Me.Panel3.TabIndex = 119
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Location = New System.Drawing.Point(295, 12)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(49, 1)
        Me.Panel2.TabIndex = 119
        '
        'HdrStrip_8
        '
        Me.HdrStrip_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.HdrStrip_8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HdrStrip_8.ForeColor = System.Drawing.Color.White
        Me.HdrStrip_8.Location = New System.Drawing.Point(0, 0)
        Me.HdrStrip_8.Name = "HdrStrip_8"
        Me.HdrStrip_8.Size = New System.Drawing.Size(384, 23)
        Me.HdrStrip_8.TabIndex = 215
        Me.HdrStrip_8.Text = "   Check the sequences in the order to be printed: "
        Me.HdrStrip_8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Timer1
        '
        '
        'OutputList
        '
        Me.OutputList.AutoSize = False
        Me.OutputList.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OutputList.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OutputPreview, Me.OutputPrint})
        Me.OutputList.Name = "CtxMenuOutput"
        Me.OutputList.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.OutputList.Size = New System.Drawing.Size(90, 48)
        '
        'OutputPreview
        '
        Me.OutputPreview.Image = CType(resources.GetObject("OutputPreview.Image"), System.Drawing.Image)
        Me.OutputPreview.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OutputPreview.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.OutputPreview.Name = "OutputPreview"
        Me.OutputPreview.Size = New System.Drawing.Size(112, 22)
        Me.OutputPreview.Text = "Preview"
        Me.OutputPreview.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OutputPrint
        '
        Me.OutputPrint.Image = My.Resources.Resources.btn_printer0
        Me.OutputPrint.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OutputPrint.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.OutputPrint.Name = "OutputPrint"
        Me.OutputPrint.Size = New System.Drawing.Size(112, 22)
        Me.OutputPrint.Text = "Print"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(309, 436)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(62, 13)
        Me.Label3.TabIndex = 116
        Me.Label3.Text = "Output / off"
        '
        'Btn_Output
        '
        Me.Btn_Output.ForeColor = System.Drawing.Color.DarkBlue
        Me.Btn_Output.Image = CType(resources.GetObject("Btn_Output.Image"), System.Drawing.Image)
        Me.Btn_Output.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_Output.Location = New System.Drawing.Point(8, 431)
        Me.Btn_Output.Name = "Btn_Output"
        Me.Btn_Output.Size = New System.Drawing.Size(91, 23)
        Me.Btn_Output.TabIndex = 573
        Me.Btn_Output.Text = "     Output ..."
        Me.Btn_Output.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_Output.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.SeaShell
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.Label1)
        Me.Panel4.Controls.Add(Me.Label4)
        Me.Panel4.Location = New System.Drawing.Point(8, 10)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(384, 57)
        Me.Panel4.TabIndex = 583
        '
        'Frm_FO_SeveralSeqPrint
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(400, 463)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Btn_Output)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Lab_StuffToPrint)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_FO_SeveralSeqPrint"
        Me.Text = "  Print multiple Sequence Flying Orders"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.OutputList.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Btn_ClearAll As System.Windows.Forms.Button
    Friend WithEvents Lstv_Seq As System.Windows.Forms.ListView
    Friend WithEvents Sequences As System.Windows.Forms.ColumnHeader
    Friend WithEvents Level As System.Windows.Forms.ColumnHeader
    Friend WithEvents SeqOrder As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Lab_StuffToPrint As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents SeqNo As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents HdrStrip_8 As Label
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Timer1 As Timer
    Friend WithEvents OutputList As ContextMenuStrip
    Friend WithEvents OutputPreview As ToolStripMenuItem
    Friend WithEvents OutputPrint As ToolStripMenuItem
    Friend WithEvents Label3 As Label
    Friend WithEvents Btn_Output As Button
    Friend WithEvents Panel4 As Panel
End Class
