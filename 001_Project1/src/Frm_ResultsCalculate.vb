Imports System.Drawing.Printing
Imports System.ComponentModel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_ResultsCalculate
    Inherits System.Windows.Forms.Form

    Friend DataKey As String
    Friend SeqLock As String

    ''' <summary>
    ''' Array bounds are inclusive upper limits: Markers(1) holds 2 items, Pilots(3, 1) is 4 by 2,
    ''' PJM(15, 23) is 16 by 24.
    ''' </summary>
    Friend Markers(1) As String
    Friend Pilots(3, 1) As String
    Friend PJM(15, 23) As String
    ''' <summary>
    ''' JinSeq has indices 0 to 15, the same range as the first dimension of PJM.
    ''' </summary>
    Friend JinSeq(15) As Integer    'job sequence
    ''' <summary>
    ''' These arrays can be resized at run time with ReDim, but ReDim Preserve can change only the
    ''' last dimension, and a plain ReDim discards the contents.
    ''' </summary>
    Friend NrmDat(1, 1) As String
    Friend FtdDat(1, 1) As String
    Friend SeqFvs(1, 1) As String
    Friend PriMtx(1, 1) As String    'default pri datum values for first judge out (timing)
    Friend Tab1R30(1, 1) As String
    Friend Tab2R30(1, 1) As String
    Friend Tab3R30(1, 1) As String
    Friend Tab4R30(1, 1) As String
    Friend Tab6R30(1, 1) As String
    Friend Tab7R30(1, 1) As String
    Friend SeqNR30(1, 1) As String
    Friend RI_NR30(1, 1) As String
    Friend Tab3DatCopy(1, 1) As String
    Friend HorsDisqUnmk As String
    Friend SixtyPC As String
    Friend RI_Averages As String
    Friend Rtok As String
    ''' <summary>
    ''' FailNames starts as an empty string, while the other String fields start as Nothing, so
    ''' calling a string method such as Length on those before they are assigned throws.
    ''' </summary>
    Friend FailNames As String = ""
    Friend Ptext1 As String
    Friend Ptext2 As String
    Friend Ptext3 As String
    Friend RptTitle As String
    Friend SeqIdent As String
    Friend SeqTitle As String
    Friend tx As String
    Friend ty As String
    Friend tz As String
    ''' <summary>
    ''' This array is Nothing until it is sized, so UBound or indexing it before then throws.
    ''' </summary>
    Friend AllPnums() As Integer    'all pilot numbers incl CDs

    Friend GrpNo As Integer
    Friend PwithMks As Integer
    Friend Psc2 As Integer
    Friend CJ As Integer
    Friend FP As Integer
    Friend HCs As Integer
    Friend NumSeqs As Integer
    Friend MaxPoss As Integer
    Friend SeqNum As Integer
    Friend FP_Pass As Integer
    Friend NumJdgs As Integer
    Friend OvKfs As Integer
    Friend Ktyp As Integer
    Friend Tline As Integer
    Friend FF1 As Integer
    Friend SeqJdgDat(1, 1) As Double
    Friend pfact As Double
    Friend FPS1_ReCalc As Boolean
    Friend SeqsLinked As Integer
    ''' <summary>
    ''' StartTime holds Date.MinValue until it is assigned.
    ''' </summary>
    Friend StartTime As Date
    ''' <summary>
    ''' Both builders are created with the form, so appending needs no Nothing check.
    ''' </summary>
    Friend UncLog As New System.Text.StringBuilder
    Friend PropFPSlog As New System.Text.StringBuilder
    Friend PilotsToReCalc As Integer

    ''' <summary>
    ''' InitializeComponent builds every control, and the WithEvents fields below stay Nothing until
    ''' it has run, so code touching a label or picture box must come after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Timer1 is created inside components, so disposing the container here also stops and
        ' releases the timer.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs whether or not disposing is True, so the form's own resources are
        ' released on both paths.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_ResultsCalculate))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Lab_ActionDesc = New System.Windows.Forms.Label()
        Me.Lab_Ranking = New System.Windows.Forms.Label()
        Me.Lab_FPstyle = New System.Windows.Forms.Label()
        Me.Lab_PilotsName = New System.Windows.Forms.Label()
        Me.Lab_SeqTitle = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Lab_SeqNo = New System.Windows.Forms.Label()
        Me.Btn_Abort = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Lab_JudgeIdent = New System.Windows.Forms.Label()
        Me.Lab_Expl = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Lab_PilotIdent = New System.Windows.Forms.Label()
        Me.Pbx_JudgeAnalysis = New System.Windows.Forms.PictureBox()
        Me.Pbx_ScoreSheets = New System.Windows.Forms.PictureBox()
        Me.Pbx_CalcComplete = New System.Windows.Forms.PictureBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Pbx_SeqLock = New System.Windows.Forms.PictureBox()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pbx_JudgeAnalysis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pbx_ScoreSheets, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pbx_CalcComplete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pbx_SeqLock, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.InitialImage = Nothing
        Me.PictureBox1.Location = New System.Drawing.Point(354, 31)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(62, 43)
        Me.PictureBox1.TabIndex = 25
        Me.PictureBox1.TabStop = False
        '
        'Lab_ActionDesc
        '
        Me.Lab_ActionDesc.AutoSize = True
        Me.Lab_ActionDesc.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_ActionDesc.Location = New System.Drawing.Point(79, 92)
        Me.Lab_ActionDesc.Name = "Lab_ActionDesc"
        Me.Lab_ActionDesc.Size = New System.Drawing.Size(165, 13)
        Me.Lab_ActionDesc.TabIndex = 22
        Me.Lab_ActionDesc.Text = "Taking place now ... blah de blah"
        '
        'Lab_Ranking
        '
        Me.Lab_Ranking.AutoSize = True
        Me.Lab_Ranking.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_Ranking.Location = New System.Drawing.Point(79, 64)
        Me.Lab_Ranking.Name = "Lab_Ranking"
        Me.Lab_Ranking.Size = New System.Drawing.Size(110, 13)
        Me.Lab_Ranking.TabIndex = 21
        Me.Lab_Ranking.Text = "Scores or Percentage"
        '
        'Lab_FPstyle
        '
        Me.Lab_FPstyle.AutoSize = True
        Me.Lab_FPstyle.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_FPstyle.Location = New System.Drawing.Point(79, 47)
        Me.Lab_FPstyle.Name = "Lab_FPstyle"
        Me.Lab_FPstyle.Size = New System.Drawing.Size(93, 13)
        Me.Lab_FPstyle.TabIndex = 23
        Me.Lab_FPstyle.Text = "FP or Raw Scores"
        '
        'Lab_PilotsName
        '
        Me.Lab_PilotsName.AutoSize = True
        Me.Lab_PilotsName.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_PilotsName.Location = New System.Drawing.Point(79, 30)
        Me.Lab_PilotsName.Name = "Lab_PilotsName"
        Me.Lab_PilotsName.Size = New System.Drawing.Size(61, 13)
        Me.Lab_PilotsName.TabIndex = 24
        Me.Lab_PilotsName.Text = "Pilots name"
        '
        'Lab_SeqTitle
        '
        Me.Lab_SeqTitle.AutoSize = True
        Me.Lab_SeqTitle.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_SeqTitle.Location = New System.Drawing.Point(98, 13)
        Me.Lab_SeqTitle.Name = "Lab_SeqTitle"
        Me.Lab_SeqTitle.Size = New System.Drawing.Size(75, 13)
        Me.Lab_SeqTitle.TabIndex = 20
        Me.Lab_SeqTitle.Text = "Sequence title"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(11, 93)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(35, 12)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "Action:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(11, 65)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(42, 12)
        Me.Label4.TabIndex = 17
        Me.Label4.Text = "Ranking:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(11, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(54, 12)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "Calculation:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(11, 31)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(26, 12)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "Pilot:"
        '
        'Lab_SeqNo
        '
        Me.Lab_SeqNo.AutoSize = True
        Me.Lab_SeqNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_SeqNo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Lab_SeqNo.Location = New System.Drawing.Point(11, 14)
        Me.Lab_SeqNo.Name = "Lab_SeqNo"
        Me.Lab_SeqNo.Size = New System.Drawing.Size(49, 12)
        Me.Lab_SeqNo.TabIndex = 15
        Me.Lab_SeqNo.Text = "Sequence:"
        '
        'Btn_Abort
        '
        Me.Btn_Abort.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Btn_Abort.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Abort.ForeColor = System.Drawing.Color.DarkRed
        Me.Btn_Abort.Location = New System.Drawing.Point(353, 5)
        Me.Btn_Abort.Name = "Btn_Abort"
        Me.Btn_Abort.Size = New System.Drawing.Size(63, 21)
        Me.Btn_Abort.TabIndex = 27
        Me.Btn_Abort.Text = "Abort ..."
        Me.Btn_Abort.UseVisualStyleBackColor = True
        '
        'Lab_JudgeIdent
        '
        Me.Lab_JudgeIdent.AutoSize = True
        Me.Lab_JudgeIdent.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_JudgeIdent.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_JudgeIdent.Location = New System.Drawing.Point(79, 136)
        Me.Lab_JudgeIdent.Name = "Lab_JudgeIdent"
        Me.Lab_JudgeIdent.Size = New System.Drawing.Size(70, 13)
        Me.Lab_JudgeIdent.TabIndex = 29
        Me.Lab_JudgeIdent.Text = "Preparing . . ."
        '
        'Lab_Expl
        '
        Me.Lab_Expl.AutoSize = True
        Me.Lab_Expl.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_Expl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Lab_Expl.Location = New System.Drawing.Point(11, 137)
        Me.Lab_Expl.Name = "Lab_Expl"
        Me.Lab_Expl.Size = New System.Drawing.Size(62, 12)
        Me.Lab_Expl.TabIndex = 28
        Me.Lab_Expl.Text = "Judge's page:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(11, 115)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 12)
        Me.Label1.TabIndex = 28
        Me.Label1.Text = "Pilot's Sheet:"
        '
        'Lab_PilotIdent
        '
        Me.Lab_PilotIdent.AutoSize = True
        Me.Lab_PilotIdent.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_PilotIdent.ForeColor = System.Drawing.Color.DarkBlue
        Me.Lab_PilotIdent.Location = New System.Drawing.Point(79, 114)
        Me.Lab_PilotIdent.Name = "Lab_PilotIdent"
        Me.Lab_PilotIdent.Size = New System.Drawing.Size(70, 13)
        Me.Lab_PilotIdent.TabIndex = 29
        Me.Lab_PilotIdent.Text = "Preparing . . ."
        '
        'Pbx_JudgeAnalysis
        '
        Me.Pbx_JudgeAnalysis.Image = CType(resources.GetObject("Pbx_JudgeAnalysis.Image"), System.Drawing.Image)
        Me.Pbx_JudgeAnalysis.Location = New System.Drawing.Point(384, 133)
        Me.Pbx_JudgeAnalysis.Name = "Pbx_JudgeAnalysis"
        Me.Pbx_JudgeAnalysis.Size = New System.Drawing.Size(16, 16)
        Me.Pbx_JudgeAnalysis.TabIndex = 30
        Me.Pbx_JudgeAnalysis.TabStop = False
        '
        'Pbx_ScoreSheets
        '
        Me.Pbx_ScoreSheets.Image = CType(resources.GetObject("Pbx_ScoreSheets.Image"), System.Drawing.Image)
        Me.Pbx_ScoreSheets.Location = New System.Drawing.Point(384, 111)
        Me.Pbx_ScoreSheets.Name = "Pbx_ScoreSheets"
        Me.Pbx_ScoreSheets.Size = New System.Drawing.Size(16, 16)
        Me.Pbx_ScoreSheets.TabIndex = 30
        Me.Pbx_ScoreSheets.TabStop = False
        '
        'Pbx_CalcComplete
        '
        Me.Pbx_CalcComplete.Image = CType(resources.GetObject("Pbx_CalcComplete.Image"), System.Drawing.Image)
        Me.Pbx_CalcComplete.Location = New System.Drawing.Point(384, 89)
        Me.Pbx_CalcComplete.Name = "Pbx_CalcComplete"
        Me.Pbx_CalcComplete.Size = New System.Drawing.Size(16, 16)
        Me.Pbx_CalcComplete.TabIndex = 31
        Me.Pbx_CalcComplete.TabStop = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Silver
        Me.Panel3.Location = New System.Drawing.Point(82, 85)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(180, 1)
        Me.Panel3.TabIndex = 32
        '
        'Pbx_SeqLock
        '
        Me.Pbx_SeqLock.Location = New System.Drawing.Point(82, 11)
        Me.Pbx_SeqLock.Name = "Pbx_SeqLock"
        Me.Pbx_SeqLock.Size = New System.Drawing.Size(16, 16)
        Me.Pbx_SeqLock.TabIndex = 33
        Me.Pbx_SeqLock.TabStop = False
        '
        'Frm_ResultsCalculate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Honeydew
        Me.CancelButton = Me.Btn_Abort
        Me.ClientSize = New System.Drawing.Size(439, 161)
        Me.ControlBox = False
        Me.Controls.Add(Me.Pbx_SeqLock)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Pbx_CalcComplete)
        Me.Controls.Add(Me.Pbx_ScoreSheets)
        Me.Controls.Add(Me.Pbx_JudgeAnalysis)
        Me.Controls.Add(Me.Lab_PilotIdent)
        Me.Controls.Add(Me.Lab_JudgeIdent)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Lab_Expl)
        Me.Controls.Add(Me.Btn_Abort)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Lab_ActionDesc)
        Me.Controls.Add(Me.Lab_Ranking)
        Me.Controls.Add(Me.Lab_FPstyle)
        Me.Controls.Add(Me.Lab_PilotsName)
        Me.Controls.Add(Me.Lab_SeqTitle)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Lab_SeqNo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_ResultsCalculate"
        Me.ShowIcon = False
        Me.Text = "Frm_ReportingMonitor"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pbx_JudgeAnalysis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pbx_ScoreSheets, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pbx_CalcComplete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pbx_SeqLock, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Lab_ActionDesc As System.Windows.Forms.Label
    Friend WithEvents Lab_Ranking As System.Windows.Forms.Label
    Friend WithEvents Lab_FPstyle As System.Windows.Forms.Label
    Friend WithEvents Lab_PilotsName As System.Windows.Forms.Label
    Friend WithEvents Lab_SeqTitle As System.Windows.Forms.Label
    ''' <summary>
    ''' Label6, Label4, Label3, Label2 and Lab_SeqNo show fixed grey italic captions in the left
    ''' column. Lab_SeqNo shows only "Sequence:", and the title itself sits in Lab_SeqTitle beside
    ''' it.
    ''' </summary>
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Lab_SeqNo As System.Windows.Forms.Label
    ''' <summary>
    ''' This is the form's CancelButton with DialogResult Cancel, so Esc triggers it too, and when
    ''' the form is shown with ShowDialog a click closes it returning Cancel. The form has no
    ''' control box, so this button is the visible way out.
    ''' </summary>
    Friend WithEvents Btn_Abort As System.Windows.Forms.Button
    ''' <summary>
    ''' InitializeComponent sets neither Enabled nor Interval, so the timer stays stopped at the
    ''' default 100 ms interval until code starts it.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Lab_JudgeIdent As System.Windows.Forms.Label
    ''' <summary>
    ''' Lab_Expl and Label1 share TabIndex 28, as do Lab_JudgeIdent and Lab_PilotIdent with 29.
    ''' Labels take no focus, so this does not change tabbing.
    ''' </summary>
    Friend WithEvents Lab_Expl As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Lab_PilotIdent As System.Windows.Forms.Label
    ''' <summary>
    ''' The three 16 by 16 status icons sit at x 384, each level with a row. CalcComplete at y 89 is
    ''' beside the Action row, ScoreSheets at y 111 beside the Pilot's Sheet row, and JudgeAnalysis
    ''' at y 133 beside the Judge's page row.
    ''' </summary>
    Friend WithEvents Pbx_JudgeAnalysis As System.Windows.Forms.PictureBox
    Friend WithEvents Pbx_ScoreSheets As System.Windows.Forms.PictureBox
    Friend WithEvents Pbx_CalcComplete As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Panel3 is 1 pixel high and silver, so it draws a horizontal rule at y 85 between the Ranking
    ''' and Action rows.
    ''' </summary>
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    ''' <summary>
    ''' No image is set here, so this box stays blank until an image is assigned at run time.
    ''' </summary>
    Friend WithEvents Pbx_SeqLock As System.Windows.Forms.PictureBox

End Class
