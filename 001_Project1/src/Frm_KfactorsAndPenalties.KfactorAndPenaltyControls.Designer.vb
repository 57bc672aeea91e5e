Partial Class Frm_KfactorsAndPenalties
    Inherits System.Windows.Forms.Form

    Friend WithEvents Txt_Kf08 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Kf15 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Kf09 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Kf14 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Kf10 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Kf13 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Kf11 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Kf12 As System.Windows.Forms.TextBox
    Friend WithEvents Lab_KfCopied As System.Windows.Forms.Label
    Friend WithEvents Btn_PasteKf As System.Windows.Forms.Button
    Public WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Btn_CopyKf As System.Windows.Forms.Button
    Public WithEvents ComboSeq As System.Windows.Forms.ComboBox
    Public WithEvents Lab_MaxK As System.Windows.Forms.Label
    Public WithEvents ComboPilotName As System.Windows.Forms.ComboBox
    Public WithEvents Lab_SFleft As System.Windows.Forms.Label
    Public WithEvents Label46 As System.Windows.Forms.Label
    Public WithEvents Chk_Pn09 As System.Windows.Forms.CheckBox
    Public WithEvents Txt_Pn09 As System.Windows.Forms.TextBox
    Public WithEvents Label48 As System.Windows.Forms.Label
    Public WithEvents Txt_Va10 As System.Windows.Forms.TextBox
    Public WithEvents Label49 As System.Windows.Forms.Label
    Public WithEvents Txt_Pn10 As System.Windows.Forms.TextBox
    Public WithEvents Txt_Va09 As System.Windows.Forms.TextBox
    Public WithEvents Txt_Va11 As System.Windows.Forms.TextBox
    Public WithEvents Chk_Pn10 As System.Windows.Forms.CheckBox
    Public WithEvents Label50 As System.Windows.Forms.Label
    Public WithEvents Txt_Va12 As System.Windows.Forms.TextBox
    Public WithEvents Label51 As System.Windows.Forms.Label
    Public WithEvents Txt_Va13 As System.Windows.Forms.TextBox
    Public WithEvents Txt_Va14 As System.Windows.Forms.TextBox
    Public WithEvents Label52 As System.Windows.Forms.Label
    Public WithEvents Label53 As System.Windows.Forms.Label
    Public WithEvents Label54 As System.Windows.Forms.Label
    Public WithEvents Label55 As System.Windows.Forms.Label
    Public WithEvents Label56 As System.Windows.Forms.Label
    Public WithEvents Label57 As System.Windows.Forms.Label
    Public WithEvents Label58 As System.Windows.Forms.Label
    Public WithEvents Btn_PasteP As System.Windows.Forms.Button
End Class
